''' <summary>
''' The rows the search and detail tests read, added once per run through the library's own
''' context, before anything fills the library's shared caches.
''' </summary>
Public Class Datos
    ''' <summary>
    ''' This flag is set only after every insert has run, so rows are added once per test run.
    ''' </summary>
    Private Shared _hecho As Boolean

    Public Shared Sub Prepara()
        ' ObtieneCBD runs on every call, even after the rows exist, so each test has the settings
        ' in place before it calls NuevaConexion.
        PLANEAMIENTOEntities.ObtieneCBD()
        If _hecho Then Return
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            bd.AddToTTra(New TTra With {.Tra = "BAPRINI", .DenTra = "Aprobación inicial", .NOrden = 1})
            bd.AddToTTra(New TTra With {.Tra = "BAPRDEF", .DenTra = "Aprobación definitiva", .NOrden = 3})
            bd.AddToTMun(New TMun With {.NumMun = "77001", .Mun = "Alcalá de Prueba"})
            bd.AddToTMun(New TMun With {.NumMun = "77101", .Mun = "Villa de Prueba"})
            bd.AddToTFig(New TFig With {.Fig = "BPGOU", .IgFig = 101, .Nor = "01"})
            ' BPPAR's IdGrupo 101 is BPGOU's IgFig, which puts BPPAR in BPGOU's group when
            ' searching by figure.
            bd.AddToTFig(New TFig With {.Fig = "BPPAR", .IgFig = 102, .Nor = "02", .IdGrupo = 101})
            bd.AddToTFig(New TFig With {.Fig = "BPERI", .IgFig = 103, .Nor = "03"})
            ' These EST values and figures place the four instruments in fcad, fsad, pdp and hist
            ' in that order, as Busqueda expects.
            Figura(bd, "77.PGOU.1", "77001", "BPGOU", "Plan General de Alcalá", "VIGENTE")
            Figura(bd, "77.PGOU.1000", "77001", "BPGOU", "Revisión del plan general", "AP-INICIAL")
            Figura(bd, "77.PPAR.2", "77101", "BPPAR", "Parcelación Los Pinos", Nothing)
            Figura(bd, "77.PERI.3", "77101", "BPERI", "Reforma interior", "HISTORICO")
            ' The instruments are saved before any step is added, because each step refers to its
            ' instrument through COD.
            bd.SaveChanges()
            ' One new step per SaveChanges: the self relation of T_LEstPla joins a step to itself.
            Paso(bd, "77.PGOU.1", "BAPRDEF", #1/10/2020#, Nothing)
            Paso(bd, "77.PGOU.1000", "BAPRINI", #5/1/2023#, Nothing)
        End Using
        _hecho = True
    End Sub

    Public Shared Function Figura(bd As PLANEAMIENTOEntities, cod As String, cmu As String, fig As String, den As String, est As String) As T_CEstPla
        Dim f As New T_CEstPla With {.COD = cod, .CMU = cmu, .FIG = fig, .DEN = den, .EST = est, .CFI = "x", .NOR = 1}
        bd.AddToT_CEstPla(f)
        Return f
    End Function

    Public Shared Function Paso(bd As PLANEAMIENTOEntities, cod As String, tra As String, fec As Date?, nordenp As Integer?) As T_LEstPla
        ' Both calls leave NORDENP as Nothing.
        Dim p As New T_LEstPla With {.COD = cod, .TRA = tra, .FEC = fec, .NORDENP = nordenp}
        bd.AddToT_LEstPla(p)
        bd.SaveChanges()
        Return p
    End Function
End Class
