''' <summary>
''' The context an entity is attached to, as an extension of the entity.
''' </summary>
Public Module EntityExtensions
    <Extension()>
    Public Function ObtieneContexto(entity As EntityObject) As ObjectContext
        Return PLANEAMIENTOEntities.obtieneContexto(entity)
    End Function
End Module
