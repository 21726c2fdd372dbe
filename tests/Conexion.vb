Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Conexion
    <Fact>
    Public Sub NuevaConexionAbreElContextoDeLosAjustes()
        Dim cbd = PLANEAMIENTOEntities.ObtieneCBD()
        Assert.Equal("localhost", cbd.Servidor)
        Assert.Equal(5432, cbd.Puerto)
        Using bd = PLANEAMIENTOEntities.NuevaConexion()
            Assert.Equal(Data.ConnectionState.Open, bd.Connection.State)
            Assert.NotNull(bd.TMun.ToList())
        End Using
    End Sub
End Class
