Imports System.Data.OleDb

Partial Public Class Planilla

End Class
