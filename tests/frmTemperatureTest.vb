Imports NUnit.Framework

<TestFixture()> Public Class frmTemperatureTest

    <Test()> Public Sub ConvertClick()
        Using form As New frmTemperature()
            ' Showing the form lets PerformClick work, since it does nothing for a button that
            ' cannot be selected.
            form.Show()
            form.txtFromValue.Text = "212"
            form.fromFahrenheit.Checked = True
            form.toCelsius.Checked = True
            form.btnConvert.PerformClick()
            ' 212 Fahrenheit minus 32 gives 180, and 180 times 5/9 gives 100.
            Assert.AreEqual("100", form.txtToValue.Text)

            ' An empty, non-numeric or out-of-range value, or a missing scale, shows a message box
            ' instead of throwing.
            form.txtToValue.Text = ""
            form.txtFromValue.Text = ""
            ' The helper returns the message box caption, which must match the form's own caption.
            Assert.AreEqual(form.Text, ClickConvertAndCloseMessage(form))
            ' 1e999 lies beyond Double's largest value.
            form.txtFromValue.Text = "1e999"
            Assert.AreEqual(form.Text, ClickConvertAndCloseMessage(form))

            form.txtFromValue.Text = "212"
            form.toCelsius.Checked = False
            Assert.AreEqual(form.Text, ClickConvertAndCloseMessage(form))
            ' The result box was cleared above, so a failed conversion must leave it empty.
            Assert.AreEqual("", form.txtToValue.Text)
        End Using
    End Sub

    ' Clicks Convert and returns the caption of the message box it opened, after closing it.
    Private Function ClickConvertAndCloseMessage(ByVal form As frmTemperature) As String
        Dim caption As String = Nothing
        ' The modal box blocks PerformClick, but this timer still ticks inside the box's message
        ' loop and closes it.
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' OpenForms is copied because closing a form changes it
                                        ' during the loop.
                                        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            ' If no other form opens, caption stays Nothing and
                                            ' the caller's assertion fails.
                                            If open IsNot form Then caption = open.Text : open.Close()
                                        Next
                                    End Sub
            closer.Start()
            form.btnConvert.PerformClick()
        End Using
        Return caption
    End Function

End Class
