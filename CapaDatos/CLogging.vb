Imports System.IO

''' <summary>
''' Appends timestamped lines to CapaDatos.log beside the program. Logging never throws.
''' </summary>
Public Class CLogging
    Public Shared Sub Log(ByVal sMensaje As String)
        Try
            File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CapaDatos.log"),
                               Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & sMensaje & Environment.NewLine)
        Catch
        End Try
    End Sub
End Class
