' Defines the Entity Framework entity mapped to Tboletines in PLANEAMIENTOModel: an integer key
' and three nullable strings, Tipo, NomFich and Extension. Each setter notifies the EntityObject
' change tracking before and after its write. CreateTboletines returns an instance with only the
' key assigned.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' IsReference makes DataContractSerializer write an identifier for each instance, so references
''' shared within a serialized graph survive the round trip.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="Tboletines")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Tboletines
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new Tboletines object.
    '''</summary>
    '''<param name="id_Tboletines">Initial value of id_Tboletines.</param>
    Public Shared Function CreateTboletines(id_Tboletines As Integer) As Tboletines
        Dim _Tboletines As Tboletines = New Tboletines()
        ' Assigning through the property means an argument of 0, which equals the default, fires
        ' no notifications.
        _Tboletines.id_Tboletines = id_Tboletines
        Return _Tboletines
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_Tboletines As Integer
        Get
            Return Me._id_Tboletines
        End Get
        Set
            ' With the field at 10, assigning 10 does nothing, while assigning 11 reports the
            ' change before and after the write.
            If Me._id_Tboletines <> value Then
                Me.ReportPropertyChanging("id_Tboletines")
                Me._id_Tboletines = StructuralObject.SetValidValue(value, "id_Tboletines")
                Me.ReportPropertyChanged("id_Tboletines")
            End If
        End Set
    End Property
    Private _id_Tboletines As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo As String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NomFich As String
        Get
            Return Me._NomFich
        End Get
        Set
            Me.ReportPropertyChanging("NomFich")
            ' NomFich and Extension are stored separately and nothing here joins them.
            ' SetValidValue only checks for null, and True permits null.
            Me._NomFich = StructuralObject.SetValidValue(value, True, "NomFich")
            Me.ReportPropertyChanged("NomFich")
        End Set
    End Property
    Private _NomFich As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Extension As String
        Get
            Return Me._Extension
        End Get
        Set
            Me.ReportPropertyChanging("Extension")
            Me._Extension = StructuralObject.SetValidValue(value, True, "Extension")
            Me.ReportPropertyChanged("Extension")
        End Set
    End Property
    Private _Extension As String

    #End Region

End Class
