''' <summary>
''' Declares a public class that defines no members or behavior here.
''' </summary>
Public Class frmCargarBanca

End Class
