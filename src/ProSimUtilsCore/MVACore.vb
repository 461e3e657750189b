' Plain data records: flight plan text fields, an ATIS entry with frequency and text, and a
' numeric position report.
Namespace ProSimUtilsCore
Public Structure onlineData
    ''' <summary>
    ''' Fields declared with Dim in a Structure are Public.
    ''' </summary>
    Dim callsign As String
    Dim origin As String
    Dim destination As String
    Dim route As String
    Dim rmk As String
    Dim ETA As String
End Structure

Public Structure onlineATIS
    Dim position As String
    Dim frequency As String
    Dim text As String
End Structure

Public Structure positionReport
    Dim Latitude As Double
    Dim Longitude As Double
    Dim Altitude As Integer
    Dim Speed As Integer
End Structure

End Namespace
