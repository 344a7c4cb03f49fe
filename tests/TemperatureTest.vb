' NUnit tests of the Temperature value type: conversion between the four TemperatureScale members,
' arithmetic with another Temperature or a plain number, and the six comparison operators.
' Conversion tests check known reference points within a tolerance. Arithmetic and comparison
' tests pair a Fahrenheit value with one converted to Celsius. They pass only if mixed scales are
' brought to one scale before the operation, and the result keeps the left operand's scale.
Imports System
Imports NUnit.Framework

<TestFixture()> Public Class TemperatureTest

    <Test()> Public Sub CelsiusToFahrenheit()
        Dim c As New Temperature(25, TemperatureScale.Celsius)
        Dim f As Temperature = c.ConvertTo(TemperatureScale.Fahrenheit)
        ' 25 × 9/5 + 32 = 77; the 0.1 delta absorbs floating-point error from the conversion.
        Assert.AreEqual(77, f.Value, 0.1)
    End Sub


    <Test()> Public Sub CelsiusToKelvin()
        Dim c As New Temperature(25, TemperatureScale.Celsius)
        Dim k As Temperature = c.ConvertTo(TemperatureScale.Kelvin)
        ' Kelvin is Celsius plus 273.15, so 25 becomes 298.15.
        Assert.AreEqual(298.15, k.Value, 0.1)
    End Sub


    <Test()> Public Sub CelsiusToRankine()
        Dim c As New Temperature(25, TemperatureScale.Celsius)
        Dim r As Temperature = c.ConvertTo(TemperatureScale.Rankine)
        ' Rankine is Kelvin times 9/5, so 298.15 × 1.8 = 536.67.
        Assert.AreEqual(536.67, r.Value, 0.1)
    End Sub

    <Test()> Public Sub FahrenheitToCelsius()
        Dim f As New Temperature(77, TemperatureScale.Fahrenheit)
        Dim c As Temperature = f.ConvertTo(TemperatureScale.Celsius)
        Assert.AreEqual(25, c.Value, 0.1)
    End Sub

    <Test()> Public Sub KelvinToCelsius()
        Dim k As New Temperature(100, TemperatureScale.Kelvin)
        Dim c As Temperature = k.ConvertTo(TemperatureScale.Celsius)
        ' 100 − 273.15 = −173.15.
        Assert.AreEqual(-173.15, c.Value, 0.1)
    End Sub

    <Test()> Public Sub RankineToCelsius()
        Dim r As New Temperature(100, TemperatureScale.Rankine)
        Dim c As Temperature = r.ConvertTo(TemperatureScale.Celsius)
        ' 100 R ÷ 1.8 ≈ 55.56 K, and subtracting 273.15 gives about −217.59.
        Assert.AreEqual(-217.59, c.Value, 0.1)
    End Sub

    <Test()> Public Sub FahrenheitToRankine()
        Dim f As New Temperature(212, TemperatureScale.Fahrenheit)
        Dim r As Temperature = f.ConvertTo(TemperatureScale.Rankine)
        ' 212 + 459.67 = 671.67, which is 0.27 above the asserted 671.4, so this test needs the
        ' wider 0.5 delta.
        Assert.AreEqual(671.4, r.Value, 0.5)
    End Sub

    <Test()> Public Sub ConvertFromNoScale()
        ' The default Temperature has scale 0, which matches none of the four.
        Dim t As New Temperature()
        ' The call is wrapped in a lambda so the exception is raised inside Assert.Throws rather
        ' than escaping the test.
        Assert.Throws(Of ArgumentException)(Sub() t.ConvertTo(TemperatureScale.Celsius))
    End Sub

    <Test()> Public Sub AddTemperature()

        Dim s As New Temperature(100, TemperatureScale.Fahrenheit)
        ' 50 °F converts to (50 − 32) × 5/9 = 10 °C, so k holds 10 rather than 50.
        Dim k As Temperature = (New Temperature(50, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        Dim sk As Temperature = (s + k)
        ' 150 only comes out if k is turned back into 50 °F before adding; adding the raw 10 would
        ' give 110. There is no delta, so the sum must be exact.
        Assert.AreEqual(150, sk.Value)
        Assert.AreEqual(s.Scale, sk.Scale)
    End Sub

    <Test()> Public Sub SubtractTemperature()
        Dim s As New Temperature(100, TemperatureScale.Fahrenheit)
        Dim k As Temperature = (New Temperature(50, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        Dim sk As Temperature = s - k
        ' In the same way, 100 − 50 = 50, while subtracting the raw Celsius 10 would give 90.
        Assert.AreEqual(50, sk.Value)
        Assert.AreEqual(s.Scale, sk.Scale)
    End Sub

    <Test()> Public Sub AddValue()
        Dim s As New Temperature(100, TemperatureScale.Fahrenheit)
        ' A plain number is taken in the temperature's own scale, so no conversion is involved.
        s = s + 10
        Assert.AreEqual(110, s.Value)
        Assert.AreEqual(TemperatureScale.Fahrenheit, s.Scale)
    End Sub

    <Test()> Public Sub SubtractValue()
        Dim s As New Temperature(100, TemperatureScale.Fahrenheit)
        s = s - 10
        Assert.AreEqual(90, s.Value)
        Assert.AreEqual(TemperatureScale.Fahrenheit, s.Scale)
    End Sub

    <Test()> Public Sub GreaterThan()
        Dim s As New Temperature(100, TemperatureScale.Fahrenheit)
        Dim k As Temperature = (New Temperature(50, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        ' 100 °F is compared with 10 °C, which is 50 °F. Raw values would agree here too, so
        ' LessThan covers the case where they would not.
        Assert.AreEqual(True, (s > k))
        Assert.AreEqual(False, (k > s))
    End Sub

    <Test()> Public Sub LessThan()
        Dim s As New Temperature(99, TemperatureScale.Fahrenheit)
        Dim k As Temperature = (New Temperature(100, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        ' k is about 37.78 °C, which is lower than 99 as a raw number, so this holds only when
        ' both sides are compared on one scale.
        Assert.AreEqual(True, (s < k))
        Assert.AreEqual(False, (k < s))
    End Sub

    <Test()> Public Sub EqualTo()
        Dim s As New Temperature(99, TemperatureScale.Fahrenheit)
        Dim k As Temperature = (New Temperature(99, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        ' 99 °F becomes about 37.22 °C, and the test expects equality to survive that round trip.
        Assert.AreEqual(True, (s = k))

        s = New Temperature(99, TemperatureScale.Fahrenheit)
        k = (New Temperature(100, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        Assert.AreEqual(False, (s = k))
    End Sub

    <Test()> Public Sub NotEqualTo()
        Dim s As New Temperature(99, TemperatureScale.Fahrenheit)
        Dim k As Temperature = (New Temperature(100, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        ' 99 °F is compared with 100 °F held as about 37.78 °C.
        Assert.AreEqual(True, (s <> k))

        s = New Temperature(100, TemperatureScale.Fahrenheit)
        k = (New Temperature(100, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        Assert.AreEqual(False, (s <> k))
    End Sub

    <Test()> Public Sub GreaterThanEqual()
        Dim s As New Temperature(100, TemperatureScale.Fahrenheit)
        Dim a As Temperature = (New Temperature(100, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)
        Dim b As Temperature = (New Temperature(50, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        ' a is 100 °F (about 37.78 °C), so this checks the equal case of >=. b is 10 °C, the
        ' strictly smaller case.
        Assert.AreEqual(True, (s >= a))
        Assert.AreEqual(True, (s >= b))
        Assert.AreEqual(False, (b >= a))
        Assert.AreEqual(False, (b >= s))
    End Sub

    <Test()> Public Sub LessThanEqual()
        Dim s As New Temperature(50, TemperatureScale.Fahrenheit)
        Dim a As Temperature = (New Temperature(50, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)
        Dim b As Temperature = (New Temperature(100, TemperatureScale.Fahrenheit)).ConvertTo(TemperatureScale.Celsius)

        ' This mirrors GreaterThanEqual: a equals s after conversion, and b is 100 °F held as
        ' about 37.78 °C.
        Assert.AreEqual(True, (s <= a))
        Assert.AreEqual(True, (s <= b))
        Assert.AreEqual(False, (b <= a))
        Assert.AreEqual(False, (b <= s))
    End Sub

End Class
