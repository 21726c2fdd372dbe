' Adds read-only display properties to three entity classes. For planning records, it builds a
' bulletin PDF path, a formatted label from COM, a procedure name and a sort order. For ordinances
' and livestock routes, it looks up the municipality name, and for ordinances it also checks
' whether a document folder exists. File paths are built under
' PLANEAMIENTOEntities.RutaInicialDocumentos. Both Municipio getters share one municipality list
' cached in PLANEAMIENTOEntities.ListaMunicipios. Several getters catch exceptions and return a
' fallback of "", False or 99.
Imports System.Data.Objects.DataClasses
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports tsl5.Extensiones

Partial Public Class T_LEstPla
    Inherits EntityObject



    ''' <summary>
    ''' Only ORG "BOP" or "BOJA" yields a path. For example, ORG "BOP", FEC 5 March 2020 and COM
    ''' "045 a b 12" give "Boletines\BOP\BOP_2020_03_05_N045.pdf#page=12" when the file exists. A
    ''' missing FEC or COM throws inside the Try, so the result is "".
    ''' </summary>
    Public ReadOnly Property NombreFichero() As String
        Get
            Try
                Select Case ORG
                    Case "BOP", "BOJA"
                        Dim rut As String = "Boletines\" & ORG & "\" & ORG & "_" & FEC.Value.ToString("yyyy_MM_dd") & "_N" & COM.Split(" ")(0) & ".pdf"



                        ' The existence check uses the full path under the document root, but the
                        ' value returned stays relative.
                        If IO.File.Exists(PLANEAMIENTOEntities.RutaInicialDocumentos + rut) Then
                            ' Only a COM of exactly four space-separated words is read as carrying
                            ' a page number, taken from its fourth word.
                            If COM.Split(" ").Count = 4 Then
                                Return rut & "#page=" & COM.Split(" ")(3)
                            Else
                                Return rut
                            End If

                        Else
                            Return ""
                        End If
                    Case Else
                        Return ""
                End Select
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property Comentario As String
        Get
            If COM Is Nothing Then
                Return Nothing
            Else
                ' S is the first word of COM. The patterns look for three digits, then F, S or E,
                ' then one to three digits.
                Dim S As String = COM.Split(" ")(0)
                Dim R1 As New System.Text.RegularExpressions.Regex("[0-9][0-9][0-9][FSE][0-9][0-9][0-9]")
                Dim R2 As New System.Text.RegularExpressions.Regex("[0-9][0-9][0-9][FSE][0-9][0-9]")
                Dim R3 As New System.Text.RegularExpressions.Regex("[0-9][0-9][0-9][FSE][0-9]")


                If R1.Match(S).Success OrElse R2.Match(S).Success OrElse R3.Match(S).Success Then
                    ' The letter is read from the fourth character of COM itself.
                    Dim FSE As String = COM.Substring(3, 1)


                    Dim I1 As String = ""
                    Dim F1 As String = ""

                    ' For example, COM "123S2 resto" gives "Nº 123 - SUPL. 2 resto": the first
                    ' three digits, a suffix built from S after its fourth character, then
                    ' whatever follows S in COM.
                    Select Case FSE
                        Case "F"
                            I1 = "Nº "
                            ' For F records dated after the date in this condition, the fascicle
                            ' suffix is dropped, so "123F2 x" becomes "Nº 123 x".
                            If FEC.HasValue AndAlso FEC.Value > #11/17/2021# Then
                                F1 = ""

                            Else
                                F1 = " - FASC. " & S.Substring(4)
                            End If
                        Case "S"
                            I1 = "Nº "
                            F1 = " - SUPL. " & S.Substring(4)
                        Case "E"
                            I1 = "Nº "
                            ' The same dropping applies to E records dated after this later
                            ' cutoff.
                            If FEC.HasValue AndAlso FEC.Value > #12/12/2022# Then
                                F1 = ""

                            Else
                                F1 = " - EXTRA. " & S.Substring(4)
                            End If

                    End Select
                    ' I1 stays empty when the fourth character is not F, S or E; COM is then
                    ' returned unchanged.
                    If I1 = "" Then
                        Return COM
                    Else
                        Return I1 & S.Substring(0, 3) & F1 & COM.Substring(S.Length)
                    End If

                Else
                    Dim R0 As New System.Text.RegularExpressions.Regex("[0-9][0-9][0-9]")

                    ' Three consecutive digits anywhere in the first word are enough to prefix the
                    ' whole COM with "Nº ".
                    If R0.Match(S).Success Then
                        Return "Nº " & COM
                    Else
                        Return COM
                    End If


                End If
            End If
        End Get
    End Property

    Public ReadOnly Property Tramite As String
        Get
            Try
                ' The lookup uses the context this entity belongs to. If no TTra row matches, the
                ' raw TRA code is shown instead, and any error gives "".
                Dim BD As PLANEAMIENTOEntities = Me.ObtieneContexto
                Dim tr = (From ti In BD.TTra
                          Where ti.Tra = Me.TRA).FirstOrDefault
                If tr IsNot Nothing Then
                    Return tr.DenTra
                Else
                    Return Me.TRA.NothingAVacio()
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property Orden As Integer
        Get
            Try
                ' A missing NORDENP or the value 99 means no explicit order is stored, so the
                ' order is taken from the procedure via TTra.ObtieneOrdenTramite. An error returns
                ' 99.
                If NORDENP Is Nothing OrElse NORDENP = 99 Then
                    Return TTra.ObtieneOrdenTramite(TRA)
                Else
                    Return NORDENP
                End If
            Catch ex As Exception
                Return 99
            End Try
        End Get
    End Property

End Class


Partial Public Class T_COrdMun
    Inherits EntityObject

    Public ReadOnly Property ContieneDocumentos As Boolean
        Get
            Try
                ' The folder checked is Planem\Norm_Urb\<MUN>\OrdMun\<COD>\ under the document
                ' root. An error is treated as no documents.
                Return Directory.Exists(PLANEAMIENTOEntities.RutaInicialDocumentos & "Planem\Norm_Urb\" & Me.MUN & "\OrdMun\" & Me.COD & "\")
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Municipio As String
        Get
            ' The first access from either class loads every TMun row into the shared cache. Later
            ' calls reuse that list and never reload it.
            If PLANEAMIENTOEntities.ListaMunicipios Is Nothing Then
                Dim BD As PLANEAMIENTOEntities = PLANEAMIENTOEntities.obtieneContexto(Me)
                PLANEAMIENTOEntities.ListaMunicipios = BD.TMun.ToList

            End If
            Dim MunEncontrado = (From Mun In PLANEAMIENTOEntities.ListaMunicipios
                                 Where Mun.NumMun = Me.MUN.NothingAVacio()).FirstOrDefault

            If MunEncontrado IsNot Nothing Then
                Return MunEncontrado.Mun
            Else
                Return ""
            End If
        End Get
    End Property

End Class

Partial Public Class T_CViasPecuarias
    Inherits EntityObject

    ''' <summary>
    ''' Same lookup as T_COrdMun.Municipio, sharing the same cached list.
    ''' </summary>
    Public ReadOnly Property Municipio As String
        Get
            If PLANEAMIENTOEntities.ListaMunicipios Is Nothing Then
                Dim BD As PLANEAMIENTOEntities = PLANEAMIENTOEntities.obtieneContexto(Me)
                PLANEAMIENTOEntities.ListaMunicipios = BD.TMun.ToList

            End If
            Dim MunEncontrado = (From Mun In PLANEAMIENTOEntities.ListaMunicipios
                                 Where Mun.NumMun = Me.MUN.NothingAVacio()).FirstOrDefault

            If MunEncontrado IsNot Nothing Then
                Return MunEncontrado.Mun
            Else
                Return ""
            End If
        End Get
    End Property

End Class
