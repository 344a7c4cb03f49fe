Imports System
''' <summary>
''' Base temperature types
''' </summary>
Public Enum TemperatureScale
    ''' <summary>
    ''' Explicit values start at 1, so a zero value matches no scale.
    ''' </summary>
    Celsius = 1
    Fahrenheit = 2
    Kelvin = 3
    Rankine = 4
End Enum
