' Carries an ATIS message string plus a result code: OK, station not found, or error.
Namespace ProSimUtilsCore
Public Structure DATIS
    Public message As String
    Public result As ATISResult

    Public Enum ATISResult
        OK
        STATION_NOT_FOUND
        [ERROR]
    End Enum
End Structure
End Namespace
