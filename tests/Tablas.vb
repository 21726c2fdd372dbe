Imports Xunit

''' <summary>Every entity set of the context against the database, and its relationships.</summary>
Public Class Tablas

    ''' <summary>
    ''' Takes every public property of the context whose type is ObjectSet(Of T), that is the entity
    ''' sets, so a new set is tested without being listed here.
    ''' </summary>
    Private Shared Function Conjuntos() As IEnumerable(Of Reflection.PropertyInfo)
        Return GetType(PLANEAMIENTOEntities).GetProperties().Where(Function(p) p.PropertyType.IsGenericType AndAlso p.PropertyType.GetGenericTypeDefinition() Is GetType(ObjectSet(Of )))
    End Function

    <Fact>
    Public Sub CadaConjuntoSeLeeYGuardaFilas()
        PLANEAMIENTOEntities.ObtieneCBD()
        ' The count pins the model at 62 sets; adding or removing one means changing this number.
        Assert.Equal(62, Conjuntos().Count())
        For Each conjunto In Conjuntos()
            ' A fresh context per set keeps a row left pending by one set out of the next
            ' SaveChanges.
            Using bd = PLANEAMIENTOEntities.NuevaConexion()
                Dim tipo = conjunto.PropertyType.GetGenericArguments()(0)
                Dim fila = Activator.CreateInstance(tipo)
                ' Only writable string properties are filled, each with "T" and 12 hex digits of a
                ' new Guid, so string keys don't clash with existing rows. Other properties keep
                ' their defaults.
                For Each p In tipo.GetProperties().Where(Function(x) x.PropertyType Is GetType(String) AndAlso x.CanWrite)
                    p.SetValue(fila, "T" & Guid.NewGuid().ToString("N").Substring(0, 12))
                Next
                ' AddObject takes the set's name, which is the property name.
                bd.AddObject(conjunto.Name, fila)
                bd.SaveChanges()
                Dim leidas = DirectCast(conjunto.GetValue(bd), IEnumerable).Cast(Of Object)().ToList()
                ' The read must return the same instance, which the context gives back for a row
                ' it already tracks.
                Assert.Contains(fila, leidas)
                ' The row is deleted again so each table ends as it started.
                bd.DeleteObject(fila)
                bd.SaveChanges()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub FilaConClaveGeneradaSeAnadeCambiaYBorra()
        PLANEAMIENTOEntities.ObtieneCBD()
        Dim id As Integer
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Dim m As New TMun With {.NumMun = "99001", .Mun = "Prueba"}
            bd.AddToTMun(m)
            bd.SaveChanges()
            ' SaveChanges writes the server-generated key back to the object; logs gets one too,
            ' with no property set at all.
            Assert.True(m.id_TMun > 0)
            id = m.id_TMun
            Dim l As New logs()
            bd.AddTologs(l)
            bd.SaveChanges()
            Assert.True(l.idLog > 0)
        End Using
        ' Each phase opens its own context so that reads come from the database, not from objects
        ' still tracked.
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Dim m = bd.TMun.Single(Function(x) x.id_TMun = id)
            Assert.Equal("Prueba", m.Mun)
            m.Mun = "Cambiado"
            bd.SaveChanges()
        End Using
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Dim m = bd.TMun.Single(Function(x) x.id_TMun = id)
            Assert.Equal("Cambiado", m.Mun)
            bd.DeleteObject(m)
            bd.SaveChanges()
            Assert.False(bd.TMun.Any(Function(x) x.id_TMun = id))
        End Using
    End Sub

    <Fact>
    Public Sub RelacionesSeCarganAlLeerlas()
        PLANEAMIENTOEntities.ObtieneCBD()
        Dim idUsuario As Integer
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            ' The TFig row is keyed by Fig, which f refers to through FIG.
            bd.AddToTFig(New TFig With {.Fig = "RELFIG", .IgFig = 1, .Nor = "05"})
            Dim f As New T_CEstPla With {.COD = "41.RELFIG.1", .CFI = "x", .FIG = "RELFIG"}
            bd.AddToT_CEstPla(f)
            bd.AddToT_LEstPla(New T_LEstPla With {.COD = f.COD, .TRA = "APRINI"})
            bd.AddToT_COrdMun(New T_COrdMun With {.COD = "REL-OM1", .MUN = "41091"})
            bd.AddToT_LOrdMun(New T_LOrdMun With {.COD = "REL-OM1", .TRA = "APRDEF"})
            bd.AddToT_CViasPecuarias(New T_CViasPecuarias With {.COD = "REL-VP1", .MUN = "41091"})
            bd.AddToT_LViasPecuarias(New T_LViasPecuarias With {.COD = "REL-VP1", .TRA = "APRDEF"})
            Dim u As New usuariospap With {.Usuario = "relaciones"}
            bd.AddTousuariospap(u)
            bd.SaveChanges()
            ' The server-generated user id is known only after this save, and tokenspap needs it
            ' for idUsuarioPAP.
            idUsuario = u.idUsuario
            ' The self relation of T_LEstPla joins each step to itself by its key: new steps whose
            ' keys the server has not yet given can't go in the same SaveChanges.
            bd.AddToT_LEstPla(New T_LEstPla With {.COD = f.COD, .TRA = "APRDEF"})
            bd.AddTotokenspap(New tokenspap With {.idUsuarioPAP = idUsuario, .token = "t1", .fechaHoraExpiracion = Now})
            bd.SaveChanges()
        End Using
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            ' A new context holds nothing, so every navigation property below is loaded on first
            ' read.
            Dim f = bd.T_CEstPla.Single(Function(x) x.COD = "41.RELFIG.1")
            Assert.Equal("05", f.TFig.Nor)
            Assert.Contains(f, f.TFig.T_CEstPla)
            Assert.Equal({"APRDEF", "APRINI"}, f.T_LEstPla.Select(Function(x) x.TRA).OrderBy(Function(x) x))
            Dim paso = f.T_LEstPla.First()
            Assert.Same(f, paso.T_CEstPla)
            ' T_LEstPla1 returns the step itself.
            Assert.Same(paso, paso.T_LEstPla1)
            Assert.Equal("APRDEF", bd.T_COrdMun.Single(Function(x) x.COD = "REL-OM1").T_LOrdMun.Single().TRA)
            Assert.Equal("REL-VP1", bd.T_LViasPecuarias.Single(Function(x) x.COD = "REL-VP1").T_CViasPecuarias.COD)
            Dim u = bd.usuariospap.Single(Function(x) x.idUsuario = idUsuario)
            Assert.Equal("t1", u.tokenspap.Single().token)
            ' Lazy loading inside a loop over an open query.
            For Each c In bd.T_CEstPla.Where(Function(x) x.COD = "41.RELFIG.1")
                ' Each c loads its steps while the For Each is still reading the query, and must
                ' find both steps saved by the two SaveChanges calls.
                Assert.Equal(2, c.T_LEstPla.Count)
            Next
        End Using
    End Sub
End Class
