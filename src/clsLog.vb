''' <summary>
''' Appends one line a call to ProSimUtils.log in the program's own folder.
''' </summary>
Public Class clsLog
    Public Enum Level
        FATAL
    End Enum

    Public Sub addlog(ByVal message As String, ByVal level As Level, ByVal moduleName As String)
        Dim logFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProSimUtils.log")
        IO.File.AppendAllText(logFile, String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2} {3}", Now, level, moduleName, message) & Environment.NewLine)
    End Sub
End Class
