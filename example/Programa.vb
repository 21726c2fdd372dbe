''' <summary>
''' Lists the municipalities, then the planning instruments of one municipality with their
''' procedure steps. Use: Ejemplo.exe DOCUMENTS_FOLDER MUNICIPALITY_CODE
''' </summary>
Module Programa
    ''' <summary>
    ''' args(0) is the documents root and args(1) the municipality code; the argument count is not
    ''' checked.
    ''' </summary>
    Sub Main(args As String())
        PLANEAMIENTOEntities.RutaInicialDocumentos = args(0)
        ' As in the tests, ObtieneCBD runs before NuevaConexion, which opens its context from
        ' those settings.
        PLANEAMIENTOEntities.ObtieneCBD()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Console.WriteLine("Municipios:")
            For Each m In TMunSevilla.ObtieneMunicipios(bd, "")
                Console.WriteLine("  " & m.NumMun & " " & m.MUN)
            Next
            Dim fcad, fsad, pdp, hist As List(Of T_CEstPla)
            ' The four lists are filled as output arguments. Passing Nothing for figure, text and
            ' date leaves those filters off, as in the tests' search by municipality alone.
            T_CEstPla.ObtenerInstrumentosUrbanisticos(bd, "", args(1), Nothing, Nothing, Nothing, fcad, fsad, pdp, hist)
            For Each lista In {("Aprobados", fcad), ("En tramitación", fsad), ("Parcelaciones", pdp), ("Históricos", hist)}
                Console.WriteLine(lista.Item1 & ":")
                For Each f In lista.Item2
                    Console.WriteLine("  " & f.Codigo & " " & f.DEN)
                    For Each t In f.ObtieneListaTramites()
                        ' A step with no date prints an empty field in place of dd/MM/yyyy.
                        Console.WriteLine("    " & t.Tramite & " " & If(t.FEC.HasValue, t.FEC.Value.ToString("dd/MM/yyyy"), "") & " " & t.Comentario & " " & t.NombreFichero)
                    Next
                Next
            Next
        End Using
    End Sub
End Module
