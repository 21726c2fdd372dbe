' Stand-in for the in-house WPF toolkit tsWPF, which can't be had here: only
' Utilidades.Varias.GeneraExpresionBusqueda, written from its one call in T_CEstPla.

Namespace Utilidades
    Public Class Varias
        ''' <summary>
        ''' Turns the user's search text into a System.Linq.Dynamic expression: each word of the
        ''' text must appear in one of the text fields, and the words' conditions are joined by
        ''' Union ("and", "or"). The words go in as string literals, so the expression needs no
        ''' parameters. The other field lists are not used by the one caller and may be Nothing.
        ''' </summary>
        Public Shared Function GeneraExpresionBusqueda(Texto As String, CamposNumericos As String(), CamposTexto As String(), CamposFecha As String(), CamposBooleanos As String(), Union As String) As String
            Dim Condiciones As New List(Of String)
            For Each Palabra As String In Texto.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim Literal As String = """" & Palabra.Replace("\", "\\").Replace("""", "\""") & """"
                Dim PorCampo = CamposTexto.Select(Function(c) c & ".Contains(" & Literal & ")")
                Condiciones.Add("(" & String.Join(" or ", PorCampo) & ")")
            Next
            Return String.Join(" " & Union & " ", Condiciones)
        End Function
    End Class
End Namespace
