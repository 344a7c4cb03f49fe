' Holds a temperature as a number paired with its scale and supports arithmetic and comparison
' across scales. Each binary operator between two temperatures first converts the right operand
' into the left operand's scale with ConvertTo, then works on the raw values, so any result is
' expressed in the left operand's scale. ConvertTo always passes through Celsius: ToCelsius
' normalises this instance, then FromCelsius produces the requested scale. A scale outside the
' four handled values raises ArgumentException in either step.
Imports System
Public Structure Temperature
    ''' <summary>
    ''' Both fields are assigned only by the constructor, so a value never changes after creation.
    ''' </summary>
    Private _value As Double
    Private _scale As TemperatureScale

    Public ReadOnly Property Value() As Double
        Get
            Return _value
        End Get
    End Property

    Public ReadOnly Property Scale() As TemperatureScale
        Get
            Return _scale
        End Get
    End Property

    Public Sub New(ByVal value As Double, ByVal scale As TemperatureScale)
        _value = value
        _scale = scale
    End Sub

    Public Overloads Shared Operator +(ByVal a As Temperature, _
                                        ByVal b As Temperature) As Temperature
            ' Example: 10 Celsius + 50 Fahrenheit converts 50 F to (50-32)*5/9 = 10 C, giving 20
            ' Celsius.
            Dim temp As Temperature = b.ConvertTo(a.Scale)
            Dim sum As New Temperature(a.Value + temp.Value, a.Scale)
            Return sum
    End Operator

    Public Overloads Shared Operator +(ByVal a As Temperature, _
                                        ByVal value As Integer) As Temperature
        ' The integer is added as degrees in a's own scale, with no conversion.
        Dim sum As New Temperature(a.Value + value, a.Scale)
        Return sum
    End Operator

    Public Overloads Shared Operator -(ByVal a As Temperature, _
                                        ByVal b As Temperature) As Temperature
        Dim temp As Temperature = b.ConvertTo(a.Scale)
        Dim diff As New Temperature(a.Value - temp.Value, a.Scale)
        Return diff
    End Operator

    Public Overloads Shared Operator -(ByVal a As Temperature, _
                                        ByVal value As Integer) As Temperature
        Dim diff As New Temperature(a.Value - value, a.Scale)
        Return diff
    End Operator

    Public Overloads Shared Operator =(ByVal a As Temperature, _
                                        ByVal b As Temperature) As Boolean
        ' Compares the Double values exactly once b is in a's scale; 0 Celsius = 273.15 Kelvin
        ' holds because 273.15 - 273.15 gives 0.
        Dim temp As Temperature = b.ConvertTo(a.Scale)
        Return a.Value = temp.Value
    End Operator

    Public Overloads Shared Operator <>(ByVal a As Temperature, _
                                        ByVal b As Temperature) As Boolean
        ' Defined through =, so it shares that operator's conversion and exact comparison.
        Return Not (a = b)
    End Operator

    Public Overloads Shared Operator <(ByVal a As Temperature, _
                                       ByVal b As Temperature) As Boolean
        Dim temp As Temperature = b.ConvertTo(a.Scale)
        Return (a.Value < temp.Value)
    End Operator

    Public Overloads Shared Operator >(ByVal a As Temperature, _
                                       ByVal b As Temperature) As Boolean
        Dim temp As Temperature = b.ConvertTo(a.Scale)
        Return (a.Value > temp.Value)
    End Operator

    Public Overloads Shared Operator <=(ByVal a As Temperature, _
                                        ByVal b As Temperature) As Boolean
        ' Defined as the negation of >, and >= below as the negation of <, so both reuse those
        ' operators' conversion.
        Return Not (a > b)
    End Operator

    Public Overloads Shared Operator >=(ByVal a As Temperature, _
                                        ByVal b As Temperature) As Boolean
        Return Not (a < b)
    End Operator

    Public Function ConvertTo(ByVal scale As TemperatureScale) As Temperature
        ' Two hops: 32 Fahrenheit to Kelvin becomes 0 Celsius, then 0 + 273.15 = 273.15 Kelvin.
        Return ToCelsius.FromCelsius(scale)
    End Function

    Private Function FromCelsius(ByVal scale As TemperatureScale) As Temperature
        Select Case scale
            Case TemperatureScale.Celsius
                ' Because this is a structure, returning Me hands back a copy of the
                ' already-Celsius value.
                Return Me

            Case TemperatureScale.Fahrenheit
                Return New Temperature(CelsiusToFahrenheit(Value), _
                                       TemperatureScale.Fahrenheit)

            Case TemperatureScale.Kelvin
                Return New Temperature(CelsiusToKelvin(Value), _
                                        TemperatureScale.Kelvin)

            Case TemperatureScale.Rankine
                Return New Temperature(CelsiusToRankine(Value), _
                                        TemperatureScale.Rankine)

            Case Else
                Throw New ArgumentException()
        End Select
    End Function

    Private Function CelsiusToFahrenheit(ByVal value As Double) As Double
        ' 100 Celsius gives 100*9/5 + 32 = 212 Fahrenheit.
        Return value * 9 / 5 + 32
    End Function

    Private Function CelsiusToKelvin(ByVal value As Double) As Double
        Return value + 273.15
    End Function

    Private Function CelsiusToRankine(ByVal value As Double) As Double
        ' The factor 1.8 equals 9/5, so 0 Celsius maps to 491.67 Rankine.
        Return value * 1.8 + 491.67
    End Function

    Private Function ToCelsius() As Temperature
        ' Switches on this instance's stored scale, whereas FromCelsius switches on the requested
        ' target scale.
        Select Case _scale
            Case TemperatureScale.Celsius
                Return Me

            Case TemperatureScale.Fahrenheit
                Return New Temperature(FahrenheitToCelsius(Value), _
                                        TemperatureScale.Celsius)

            Case TemperatureScale.Kelvin
                Return New Temperature(KelvinToCelsius(Value), _
                                        TemperatureScale.Celsius)

            Case TemperatureScale.Rankine
                Return New Temperature(RankineToCelsius(Value), _
                                        TemperatureScale.Celsius)

            Case Else
                Throw New ArgumentException()
        End Select
    End Function

    Private Function FahrenheitToCelsius(ByVal value As Double) As Double
        ' 212 Fahrenheit gives (212-32)*5/9 = 100 Celsius.
        Return (value - 32) * 5 / 9
    End Function

    Private Function KelvinToCelsius(ByVal value As Double) As Double
        Return value - 273.15
    End Function

    Private Function RankineToCelsius(ByVal value As Double) As Double
        ' Inverse of CelsiusToRankine: 491.67/1.8 = 273.15, minus 273.15 gives 0 Celsius.
        Return value / 1.8 - 273.15
    End Function
End Structure
