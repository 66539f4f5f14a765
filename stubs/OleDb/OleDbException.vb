' Stand-in for the Jet/OleDb classes of System.Data.OleDb (Mono does not implement OleDb):
' the error that the stand-ins hand on to Odbc + SQLite report, e.g. a missing table in Fill.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

End Namespace
