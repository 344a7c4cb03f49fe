Imports NUnit.Framework

<TestFixture()> Public Class frmTemperatureTest

    <Test()> Public Sub ConvertClick()
        Using form As New frmTemperature()
            form.Show()
            form.txtFromValue.Text = "212"
            form.fromFahrenheit.Checked = True
            form.toCelsius.Checked = True
            form.btnConvert.PerformClick()
            Assert.AreEqual("100", form.txtToValue.Text)

            form.txtFromValue.Text = ""
            Assert.Throws(Of InvalidCastException)(Sub() form.btnConvert.PerformClick())
        End Using
    End Sub

End Class
