Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Conexion
    <Fact>
    Public Sub NuevaConexionAbreElContextoDeLosAjustes()
        Dim cbd = PLANEAMIENTOEntities.ObtieneCBD()
        ' These expected values come from the test run's connection settings.
        Assert.Equal("localhost", cbd.Servidor)
        Assert.Equal(5432, cbd.Puerto)
        Assert.Equal("planuser01", cbd.Usuario)
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Assert.Equal(Data.ConnectionState.Open, bd.Connection.State)
            Assert.NotNull(bd.TMun.ToList())
        End Using
    End Sub

    <Fact>
    Public Sub NuevaConexionSinAjustesFalla()
        ' bdPLANEAMIENTO is shared static state. It is restored in Finally, and the assembly's
        ' CollectionBehavior runs tests one at a time, so no other test sees it cleared.
        Dim guardado = PLANEAMIENTOEntities.bdPLANEAMIENTO
        PLANEAMIENTOEntities.bdPLANEAMIENTO = Nothing
        Try
            ' xUnit's Assert.Throws requires the exact type, so the exception must be a plain
            ' Exception and not a subclass.
            Dim ex = Assert.Throws(Of Exception)(Function() PLANEAMIENTOEntities.NuevaConexion())
            Assert.Equal("bdplaneamiento No establecido", ex.Message)
        Finally
            PLANEAMIENTOEntities.bdPLANEAMIENTO = guardado
        End Try
    End Sub

    <Fact>
    Public Sub ContextosDesdeCadenaYConexionDeEntidades()
        ' The named connection string is used to check each constructor: parameterless, from a
        ' string, and from an EntityConnection. Each one must be able to query.
        Dim cadena = Configuration.ConfigurationManager.ConnectionStrings("PLANEAMIENTOEntities").ConnectionString
        Using bd As New PLANEAMIENTOEntities()
            Assert.NotNull(bd.TTra.ToList())
        End Using
        Using bd As New PLANEAMIENTOEntities(cadena)
            Assert.NotNull(bd.TFig.ToList())
        End Using
        Using con As New EntityConnection(cadena)
            Using bd As New PLANEAMIENTOEntities(con)
                Assert.NotNull(bd.TMun.ToList())
            End Using
        End Using
    End Sub
End Class
