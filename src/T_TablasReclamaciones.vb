' Adds two computed read-only properties to both T_LOrdMun and T_LViasPecuarias, with identical
' bodies in each class. NombreFichero builds a relative PDF path from ORG, FEC and COM, returning
' it only when the file exists under PLANEAMIENTOEntities.RutaInicialDocumentos. Tramite looks TRA
' up in the TTra set of the context that ObtieneContexto returns. Both catch every exception and
' fall back to an empty string.
Imports System.Data.Objects.DataClasses
Imports tsl5.Extensiones

Partial Public Class T_LOrdMun

    'Devuelve la ruta del fichero del boletín, con la página si la indica el comentario
    Public ReadOnly Property NombreFichero As String
        Get
            Try
                Select Case ORG
                    Case "BOP", "BOJA"
                        ' For example, ORG "BOP" and COM "123 a b 9" give Boletines\BOP\BOP_, then
                        ' FEC as yyyy_MM_dd, then _N123.pdf. A FEC or COM of Nothing throws here
                        ' and ends in the Catch.
                        Dim rut As String = "Boletines\" & ORG & "\" & ORG & "_" & FEC.Value.ToString("yyyy_MM_dd") & "_N" & COM.Split(" "c)(0) & ".pdf"
                        If IO.File.Exists(PLANEAMIENTOEntities.RutaInicialDocumentos & rut) Then
                            ' A page is added only when COM has exactly four space-separated
                            ' parts, as with "123 a b 9", which produces #page=9. Doubled spaces
                            ' create empty parts and change the count.
                            If COM.Split(" "c).Count = 4 Then
                                Return rut & "#page=" & COM.Split(" "c)(3)
                            End If
                            Return rut
                        End If
                        Return ""
                    Case Else
                        Return ""
                End Select
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property Tramite As String
        Get
            Try
                Dim BD As PLANEAMIENTOEntities = Me.ObtieneContexto
                ' Each read runs a query against the context, and the first TTra whose Tra equals
                ' TRA supplies DenTra.
                Dim tr = BD.TTra.FirstOrDefault(Function(x) x.Tra = Me.TRA)
                If tr IsNot Nothing Then
                    Return tr.DenTra
                End If
                Return Me.TRA.NothingAVacio
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

End Class

Partial Public Class T_LViasPecuarias

    'Devuelve la ruta del fichero del boletín, con la página si la indica el comentario
    Public ReadOnly Property NombreFichero As String
        Get
            Try
                Select Case ORG
                    Case "BOP", "BOJA"
                        Dim rut As String = "Boletines\" & ORG & "\" & ORG & "_" & FEC.Value.ToString("yyyy_MM_dd") & "_N" & COM.Split(" "c)(0) & ".pdf"
                        If IO.File.Exists(PLANEAMIENTOEntities.RutaInicialDocumentos & rut) Then
                            If COM.Split(" "c).Count = 4 Then
                                Return rut & "#page=" & COM.Split(" "c)(3)
                            End If
                            Return rut
                        End If
                        Return ""
                    Case Else
                        Return ""
                End Select
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property Tramite As String
        Get
            Try
                Dim BD As PLANEAMIENTOEntities = Me.ObtieneContexto
                ' Runs the same lookup as T_LOrdMun.Tramite. With no match it returns TRA through
                ' NothingAVacio, and any exception gives an empty string.
                Dim tr = BD.TTra.FirstOrDefault(Function(x) x.Tra = Me.TRA)
                If tr IsNot Nothing Then
                    Return tr.DenTra
                End If
                Return Me.TRA.NothingAVacio
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

End Class
