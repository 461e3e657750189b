''' <summary>
''' The program-wide objects; the library's log is reached as mySYS.log.
''' </summary>
Module mySYS
    Public log As New clsLog
End Module
