' Checks that WeatherReading returns its constructor arguments unchanged, including the
' temperature value and scale it wraps in a Temperature.
Imports NUnit.Framework

<TestFixture()> Public Class WeatherReadingTest

    <Test()> Public Sub Properties()
        Dim t As New WeatherReading("Manhattan", 22, 15, 96.5, TemperatureScale.Celsius )
        Assert.AreEqual("Manhattan", t.Location )
        Assert.AreEqual(22, t.RainFall )
        Assert.AreEqual(15, t.WindSpeed )
        Assert.AreEqual(96.5, t.Temperature.Value )
        Assert.AreEqual(TemperatureScale.Celsius, t.Temperature.Scale )
    End Sub

End Class
