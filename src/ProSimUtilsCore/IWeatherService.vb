' Contract for weather sources returning METAR and TAF strings per ICAO code.
Namespace ProSimUtilsCore
    Public Interface IWeatherService
        Function getMETAR(ByVal ICAO As String) As String
        Function getTAF(ByVal ICAO As String) As String
    End Interface
End Namespace
