' Defines the Entity Framework entity for the PLANEAMIENTOModel type TBios: an integer key and two
' nullable strings, maquina and bios. The setters notify the inherited change tracking before and
' after each write, and the shared factory returns an instance whose only assigned value is the
' key.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TBios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class TBios
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new TBios object.
    '''</summary>
    '''<param name="id_TBios">Initial value of id_TBios.</param>
    Public Shared Function CreateTBios(id_TBios As Integer) As TBios
        Dim _TBios As TBios = New TBios()
        ' The key is assigned through the property so the key guard applies. An argument of 0
        ' equals the default and raises no notification.
        _TBios.id_TBios = id_TBios
        Return _TBios
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TBios As Integer
        Get
            Return Me._id_TBios
        End Get
        Set
            ' Only the key setter compares before writing, so writing the same key again never
            ' reaches the change tracker.
            If Me._id_TBios <> value Then
                Me.ReportPropertyChanging("id_TBios")
                Me._id_TBios = StructuralObject.SetValidValue(value, "id_TBios")
                Me.ReportPropertyChanged("id_TBios")
            End If
        End Set
    End Property
    Private _id_TBios As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property maquina As String
        Get
            Return Me._maquina
        End Get
        Set
            Me.ReportPropertyChanging("maquina")
            ' True lets maquina be Nothing, which matches IsNullable=True above. SetValidValue
            ' checks nothing about a string beyond null.
            Me._maquina = StructuralObject.SetValidValue(value, True, "maquina")
            Me.ReportPropertyChanged("maquina")
        End Set
    End Property
    Private _maquina As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property bios As String
        Get
            Return Me._bios
        End Get
        Set
            Me.ReportPropertyChanging("bios")
            Me._bios = StructuralObject.SetValidValue(value, True, "bios")
            Me.ReportPropertyChanged("bios")
        End Set
    End Property
    Private _bios As String

    #End Region

End Class
