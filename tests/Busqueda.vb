Imports Xunit

''' <summary>T_CEstPla.ObtenerInstrumentosUrbanisticos against the rows of Datos.</summary>
Public Class Busqueda
    ''' <summary>
    ''' These are the output lists of the last search. Every call of Busca overwrites them, and the
    ''' assertions read them after the context is closed.
    ''' </summary>
    Private fcad, fsad, pdp, hist As List(Of T_CEstPla)

    ''' <summary>
    ''' Prepara inserts the rows only on its first call, so every test searches the same data.
    ''' </summary>
    Private Sub Busca(restricciones As String, municipio As String, figura As String, texto As String, Optional fecha As Date? = Nothing)
        Datos.Prepara()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            T_CEstPla.ObtenerInstrumentosUrbanisticos(bd, restricciones, municipio, figura, texto, fecha, fcad, fsad, pdp, hist)
        End Using
    End Sub

    Private Shared Function Codigos(l As List(Of T_CEstPla)) As String()
        Return l.Select(Function(x) x.COD).ToArray()
    End Function

    <Fact>
    Public Sub PorMunicipioSeRepartenEnCuatroListas()
        Busca(Nothing, "77", Nothing, Nothing)
        Assert.Equal({"77.PGOU.1"}, Codigos(fcad))
        Assert.Equal({"77.PGOU.1000"}, Codigos(fsad))
        Assert.Equal({"77.PPAR.2"}, Codigos(pdp))
        Assert.Equal({"77.PERI.3"}, Codigos(hist))
    End Sub

    <Fact>
    Public Sub PorRestriccionesDelUsuario()
        ' With restrictions 999,771 and no municipality, no 77.* instrument is left in fcad or
        ' fsad. The parcellation and the historic instrument still come back in pdp and hist.
        Busca("999,771", "", Nothing, Nothing)
        Assert.Empty(fcad.Concat(fsad).Where(Function(x) x.COD.StartsWith("77.")))
        Assert.Equal({"77.PPAR.2"}, Codigos(pdp))
        Assert.Equal({"77.PERI.3"}, Codigos(hist))
    End Sub

    <Fact>
    Public Sub PorFiguraYSuGrupo()
        ' The search for BPGOU also keeps 77.PPAR.2, because its figure BPPAR has IdGrupo 101,
        ' which is BPGOU's IgFig. The BPERI instrument, which has no group, is dropped from hist.
        Busca(Nothing, "77", "BPGOU", Nothing)
        Assert.Equal({"77.PGOU.1"}, Codigos(fcad))
        Assert.Equal({"77.PGOU.1000"}, Codigos(fsad))
        Assert.Equal({"77.PPAR.2"}, Codigos(pdp))
        Assert.Empty(hist)
        Assert.Throws(Of InvalidOperationException)(Sub() Busca(Nothing, "77", "NOHAY", Nothing))
    End Sub

    <Fact>
    Public Sub PorTextoLibreSinDistinguirMayusculas()
        ' The double space yields no empty word. Both words match "Plan General de Alcalá" and
        ' "Revisión del plan general" in any case, and match neither the parcellation's name nor
        ' the historic instrument's.
        Busca(Nothing, "77", Nothing, "plan  GENERAL")
        Assert.Equal({"77.PGOU.1"}, Codigos(fcad))
        Assert.Equal({"77.PGOU.1000"}, Codigos(fsad))
        Assert.Empty(pdp.Concat(hist))
        ' The text "pgou.1000" matches 77.PGOU.1000 through its code. 77.PGOU.1 does not contain
        ' it.
        Busca(Nothing, "", Nothing, "pgou.1000")
        Assert.Empty(fcad)
        Assert.Equal({"77.PGOU.1000"}, Codigos(fsad))
    End Sub

    <Fact>
    Public Sub PorFechaDeAlgunTramite()
        ' This keeps 77.PGOU.1000, whose step is dated 1 May 2023. It drops 77.PGOU.1, whose only
        ' step is dated 10 January 2020, and the two instruments that have no steps.
        Busca(Nothing, "77", Nothing, Nothing, #1/1/2022#)
        Assert.Empty(fcad)
        Assert.Equal({"77.PGOU.1000"}, Codigos(fsad))
        Assert.Empty(pdp.Concat(hist))
    End Sub
End Class
