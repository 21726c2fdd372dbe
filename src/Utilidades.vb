' Exposes one shared, publicly writable EventLog reference, which is Nothing until some code
' assigns it.
Imports System.Linq.Dynamic


Public Class Utilidades

    Public Shared el As EventLog
End Class
