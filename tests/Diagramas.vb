Imports Xunit

''' <summary>The database-diagram procedures through the context's wrappers.</summary>
Public Class Diagramas

    ''' <summary>
    ''' Each step is checked through sp_helpdiagrams or sp_helpdiagramdefinition, so a wrong wrapper
    ''' shows up as a wrong list or definition.
    ''' </summary>
    <Fact>
    Public Sub CicloCompletoDeUnDiagrama()
        PLANEAMIENTOEntities.ObtieneCBD()
        Dim definicion As Byte() = {0, 1, 2, 254, 255}
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            bd.sp_upgraddiagrams()
            bd.sp_creatediagram("ciclo A", 7, 1, definicion)
            ' A diagram may be created with Nothing as its definition.
            bd.sp_creatediagram("ciclo B", 7, 1, Nothing)
            Dim lista = bd.sp_helpdiagrams(Nothing, 7).ToList()
            ' Owner 7 must hold exactly these two names, which relies on the test dropping its
            ' diagrams at the end.
            Assert.Equal({"ciclo A", "ciclo B"}, lista.Select(Function(d) d.Name))
            Assert.All(lista, Sub(d)
                                  Assert.Equal(7, d.OwnerID)
                                  Assert.Equal("planeamiento", d.Database)
                              End Sub)
            Dim a = bd.sp_helpdiagramdefinition("ciclo A", 7).Single()
            Assert.Equal(1, a.version)
            Assert.Equal(definicion, a.definition)

            ' sp_alterdiagram replaces both version and definition; the read below returns 2 and
            ' the new bytes.
            bd.sp_alterdiagram("ciclo A", 7, 2, {9, 8})
            a = bd.sp_helpdiagramdefinition("ciclo A", 7).Single()
            Assert.Equal(2, a.version)
            Assert.Equal(New Byte() {9, 8}, a.definition)

            bd.sp_renamediagram("ciclo A", 7, "ciclo C")
            bd.sp_dropdiagram("ciclo B", 7)
            Dim queda = bd.sp_helpdiagrams(Nothing, 7).Single()
            Assert.Equal("ciclo C", queda.Name)
            Assert.Equal(queda.ID, bd.sysdiagrams.Single(Function(d) d.name = "ciclo C").diagram_id)
            ' Listing by an old name gives an empty result, whereas asking for its definition
            ' throws, as the next test shows.
            Assert.Empty(bd.sp_helpdiagrams("ciclo A", 7).ToList())
            bd.sp_dropdiagram("ciclo C", 7)
        End Using
    End Sub

    <Fact>
    Public Sub DiagramaQueNoExisteFalla()
        PLANEAMIENTOEntities.ObtieneCBD()
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            ' ToList forces the call; the procedure's error arrives wrapped, so its message is on
            ' InnerException.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() bd.sp_helpdiagramdefinition("no existe", 7).ToList())
            Assert.Contains("Diagram does not exist", ex.InnerException.Message)
            ex = Assert.ThrowsAny(Of Exception)(Function() bd.sp_dropdiagram("no existe", 7))
            Assert.Contains("Diagram does not exist", ex.InnerException.Message)
        End Using
    End Sub
End Class
