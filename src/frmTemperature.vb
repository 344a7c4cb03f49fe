''' <summary>
''' Converts a typed number from one chosen scale to another by building a Temperature from the text
''' box and the From radio buttons, calling ConvertTo with the To scale, and writing the resulting
''' Value back to the output box. Parsing and scale errors are caught and turned into message boxes.
''' </summary>
Public Class frmTemperature

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Try
            ' CDbl raises InvalidCastException for non-numeric text and OverflowException for
            ' out-of-range input, matching the handlers below.
            Dim t As New Temperature(CDbl(txtFromValue.Text), GetFromScale)
            t = t.ConvertTo(GetToScale)
            ' Shows the Double with default ToString formatting and no rounding.
            txtToValue.Text = t.Value.ToString
        Catch ex As InvalidCastException
            MessageBox.Show("From Value must be a number.", Me.Text)
        Catch ex As OverflowException
            MessageBox.Show("From Value is out of range.", Me.Text)
        Catch ex As ArgumentException
            ' No scale chosen: GetFromScale or GetToScale returns 0, which ConvertTo rejects.
            MessageBox.Show("Choose a From Scale and a To Scale.", Me.Text)
        End Try
    End Sub

    Private Function GetFromScale() As TemperatureScale
        ' Checked in a fixed order, so the first checked button wins if several are checked.
        If fromCelsius.Checked Then
            Return TemperatureScale.Celsius
        ElseIf fromFahrenheit.Checked Then
            Return TemperatureScale.Fahrenheit
        ElseIf fromKelvin.Checked Then
            Return TemperatureScale.Kelvin
        ElseIf fromRankine.Checked Then
            Return TemperatureScale.Rankine
        End If
    End Function

    Private Function GetToScale() As TemperatureScale
        ' Same order and fallthrough as GetFromScale, applied to the To buttons.
        If toCelsius.Checked Then
            Return TemperatureScale.Celsius
        ElseIf toFahrenheit.Checked Then
            Return TemperatureScale.Fahrenheit
        ElseIf toKelvin.Checked Then
            Return TemperatureScale.Kelvin
        ElseIf toRankine.Checked Then
            Return TemperatureScale.Rankine
        End If
    End Function
End Class
