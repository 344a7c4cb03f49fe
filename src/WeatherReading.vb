Imports System
''' <summary>
''' This is our non-immutable type used to hold information about 
''' a meteorological reading.  It demonstrates the use of a 
''' temperature value object as a data element.
''' </summary>
Public Class WeatherReading

    '-----------
    ' Fields
    '-----------

    Dim _location As String = [String].Empty
    ''' <summary>
    ''' Rainfall and wind speed are whole numbers with no unit attached.
    ''' </summary>
    Dim _rainfall As Integer = 0
    Dim _windSpeed As Integer = 0
    ''' <summary>
    ''' This field starts as Nothing, so reading Temperature.Value needs a temperature to have been
    ''' set.
    ''' </summary>
    Dim _temperature As Temperature = Nothing

    '---------------
    ' Constructors
    '---------------

    Public Sub New(ByVal location As String, ByVal rainfall As Integer, _
                   ByVal windSpeed As Integer, ByVal temperature As Double, _
                   ByVal scale As TemperatureScale)
        _location = location
        _rainfall = rainfall
        _windSpeed = windSpeed
        _temperature = New Temperature(temperature, scale)
    End Sub

    '---------------
    ' Properties
    '---------------

    Public ReadOnly Property Location() As String
        Get
            Return _location
        End Get
    End Property

    Public ReadOnly Property RainFall() As Integer
        Get
            Return _rainfall
        End Get
    End Property

    Public ReadOnly Property WindSpeed() As Integer
        Get
            Return _windSpeed
        End Get
    End Property

    ''' <summary>
    ''' This returns the held Temperature object, and the property has no setter.
    ''' </summary>
    Public ReadOnly Property Temperature() As Temperature
        Get
            Return _temperature
        End Get
    End Property

End Class
