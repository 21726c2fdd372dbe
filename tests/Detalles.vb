Imports Xunit

''' <summary>The details that entities read through their own context.</summary>
Public Class Detalles

    <Fact>
    Public Sub FigurasRelacionadasPorCodigoYPorUltimoSegmento()
        Datos.Prepara()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Dim f = Datos.Figura(bd, "78.PGOU.1", "78001", "BPGOU", "Con grupos", Nothing)
            f.REL = "78.PERI.1#PP_1-Q#78.Y.Q"
            Dim g = Datos.Figura(bd, "78.PGOU.2", "78001", "BPGOU", "Sin grupos", Nothing)
            ' A REL with no '#' and spaces around the hyphen still resolves, here to 78.X.PERI2
            ' alone.
            g.REL = "PERI2 - Q"
            Datos.Figura(bd, "78.PERI.1", "78001", "BPERI", "", Nothing)
            Datos.Figura(bd, "78.PP.PP-1", "78001", "BPPAR", "", Nothing)
            Datos.Figura(bd, "78.PP.XPP-1", "78001", "BPPAR", "", Nothing)
            Datos.Figura(bd, "78.X.PERI2", "78001", "BPERI", "", Nothing)
            Datos.Figura(bd, "78.Y.Q", "78001", Nothing, "", Nothing)
            bd.SaveChanges()
            ' REL names several figures separated by '#', and FigurasRelacionadas returns the
            ' saved ones it matches. For f the result is 78.PP.PP-1 then 78.PERI.1, which is not
            ' REL's order. 78.PP.XPP-1 is not matched. 78.Y.Q, the one figure created with Nothing
            ' as third argument, is left out.
            Assert.Equal({"78.PP.PP-1", "78.PERI.1"}, f.FigurasRelacionadas.Select(Function(x) x.COD))
            Assert.Equal({"78.X.PERI2"}, g.FigurasRelacionadas.Select(Function(x) x.COD))
            ' A figure whose REL was never set yields Nothing, not an empty list, so callers must
            ' check before iterating.
            Assert.Null(bd.T_CEstPla.Single(Function(x) x.COD = "78.PERI.1").FigurasRelacionadas)
        End Using
    End Sub

    <Fact>
    Public Sub DocumentacionDisponibleSegunFiguraEstadoOTramites()
        Datos.Prepara()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            ' 77.PGOU.1 and 77.PERI.3 are not created here and must already be in the database.
            Assert.True(bd.T_CEstPla.Single(Function(x) x.COD = "77.PGOU.1").DocumentacionDisponible)
            Assert.True(bd.T_CEstPla.Single(Function(x) x.COD = "77.PERI.3").DocumentacionDisponible = False)
            Dim conTramite = Datos.Figura(bd, "79.PERI.1", "79001", "BPERI", "", Nothing)
            Dim conEstado = Datos.Figura(bd, "79.PERI.2", "79001", "BPERI", "", "AP-INICIAL")
            bd.SaveChanges()
            Assert.True(conEstado.DocumentacionDisponible)
            Assert.False(conTramite.DocumentacionDisponible)
            Datos.Paso(bd, "79.PERI.1", "APRINI", Nothing, Nothing)
            ' Read again on the same object after the APRINI step, the property turns True, so it
            ' is worked out on each read rather than fixed the first time.
            Assert.True(conTramite.DocumentacionDisponible)
        End Using
    End Sub

    <Fact>
    Public Sub TramitesOrdenadosPorOrdenYFecha()
        Datos.Prepara()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Dim f = Datos.Figura(bd, "80.PGOU.1", "80001", "BPGOU", "", Nothing)
            bd.SaveChanges()
            Datos.Paso(bd, f.COD, "BAPRDEF", #1/1/2020#, Nothing)
            Datos.Paso(bd, f.COD, "BAPRINI", #1/1/2019#, 99)
            Datos.Paso(bd, f.COD, "BAPRINI", #1/1/2021#, Nothing)
            Datos.Paso(bd, f.COD, "ZZZ", Nothing, 2)
            Datos.Paso(bd, f.COD, "NOEXISTE", Nothing, Nothing)
            Dim l = f.ObtieneListaTramites()
            ' Orden drives the sort: both BAPRINI steps get 1, ZZZ 2, BAPRDEF 3, and NOEXISTE,
            ' which has no name, 99, so it comes last. The 99 passed for the 2019 step is not its
            ' Orden.
            Assert.Equal({1, 1, 2, 3, 99}, l.Select(Function(x) x.Orden))
            Assert.Equal({"BAPRINI", "BAPRINI", "ZZZ", "BAPRDEF", "NOEXISTE"}, l.Select(Function(x) x.TRA))
            ' Ties on Orden go newest first, so the 2021 BAPRINI precedes the 2019 one.
            Assert.Equal(#1/1/2021#, l(0).FEC.Value)
            ' The procedure's name, or the code itself when TTra has none.
            Assert.Equal({"Aprobación inicial", "Aprobación inicial", "ZZZ", "Aprobación definitiva", "NOEXISTE"}, l.Select(Function(x) x.Tramite))
            ' A step outside any context has nowhere to read TTra from, so Tramite is "" even for
            ' a known code, not the code itself.
            Assert.Equal("", New T_LEstPla With {.TRA = "BAPRINI"}.Tramite)
        End Using
    End Sub

    <Fact>
    Public Sub OrdenanzasYViasPecuariasConTramiteYMunicipio()
        Datos.Prepara()
        ' Clearing the shared ListaMunicipios keeps a list left by another test out of the
        ' Municipio lookups below.
        PLANEAMIENTOEntities.ListaMunicipios = Nothing
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Dim om As New T_COrdMun With {.COD = "OM-77", .MUN = "77001"}
            Dim vp As New T_CViasPecuarias With {.COD = "VP-77", .MUN = "77101"}
            bd.AddToT_COrdMun(om)
            bd.AddToT_CViasPecuarias(vp)
            Dim lom As New T_LOrdMun With {.COD = "OM-77", .TRA = "BAPRINI"}
            Dim lvp As New T_LViasPecuarias With {.COD = "VP-77", .TRA = "SINNOMBRE"}
            bd.AddToT_LOrdMun(lom)
            bd.AddToT_LViasPecuarias(lvp)
            bd.SaveChanges()
            ' Both names come from municipality data already in the database, matched on MUN; an
            ' unknown code gives "" rather than an error.
            Assert.Equal("Alcalá de Prueba", om.Municipio)
            Assert.Equal("Villa de Prueba", vp.Municipio)
            Assert.Equal("", New T_COrdMun With {.MUN = "00000"}.Municipio)
            Assert.Equal("Aprobación inicial", lom.Tramite)
            Assert.Equal("SINNOMBRE", lvp.Tramite)
            Assert.Equal("", New T_LOrdMun With {.TRA = "BAPRINI"}.Tramite)
        End Using
    End Sub

    <Fact>
    Public Sub MunicipiosDelUsuarioTrasElSupramunicipal()
        Datos.Prepara()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            bd.AddToTMunSevilla(New TMunSevilla With {.NumMun = "77002", .MUN = "Zeta"})
            bd.AddToTMunSevilla(New TMunSevilla With {.NumMun = "77001", .MUN = "Alfa"})
            bd.AddToTMunSevilla(New TMunSevilla With {.NumMun = "77003", .MUN = "Beta"})
            bd.SaveChanges()
            ' The comma list limits the result to the user's codes, so 77003 is left out; the
            ' supramunicipal row 000 leads in both calls.
            Dim l = TMunSevilla.ObtieneMunicipios(bd, "77001,77002")
            Assert.Equal({"000", "77001", "77002"}, l.Select(Function(x) x.NumMun))
            Assert.Equal("**AMBITO SUPRAMUNICIPAL**", l(0).MUN)
            Dim todos = TMunSevilla.ObtieneMunicipios(bd, "")
            Assert.Equal("000", todos(0).NumMun)
            ' After the 000 row, the empty list returns every municipality in MUN name order,
            ' Alfa, Beta, Zeta, not in code order 77001, 77003, 77002.
            Assert.Equal({"Alfa", "Beta", "Zeta"}, todos.Where(Function(x) x.NumMun.StartsWith("770")).Select(Function(x) x.MUN))
        End Using
    End Sub

    <Fact>
    Public Sub TelefonoDelMunicipioDelProfesional()
        Datos.Prepara()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            bd.AddToTProfesionalesTf(New TProfesionalesTf With {.NumMun = "77001", .Tf = "955 000 001"})
            Dim p As New TProfesionales With {.NumMun = "77001", .Nom = "Arquitecta"}
            Dim sinTelefono As New TProfesionales With {.NumMun = "77999", .Nom = "Sin teléfono"}
            bd.AddToTProfesionales(p)
            bd.AddToTProfesionales(sinTelefono)
            bd.SaveChanges()
            Assert.Equal("955 000 001", p.Telefono)
            ' There is no TProfesionalesTf row for 77999, so Telefono is Nothing rather than "".
            Assert.Null(sinTelefono.Telefono)
        End Using
    End Sub
End Class
