Public Class clsGlobal

    ' Pfad des Programms mit abschließendem Trennzeichen
    Public Shared Function AppPath() As String
        Return System.IO.Path.GetDirectoryName(Application.ExecutablePath) & System.IO.Path.DirectorySeparatorChar
    End Function

End Class
