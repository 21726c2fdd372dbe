' Defines the Entity Framework entity mapped to TCEstTXT_2013 in PLANEAMIENTOModel. It has an
' integer key, four nullable strings and a nullable Fecha date. Every setter wraps its write in
' ReportPropertyChanging and then ReportPropertyChanged, so the tracking inherited from
' EntityObject can record the original value before it is replaced. CreateTCEstTXT_2013 sets only
' the key, and the strings and the date start as Nothing.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TCEstTXT_2013")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class TCEstTXT_2013
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new TCEstTXT_2013 object.
    '''</summary>
    '''<param name="id_TCEstTXT_2013">Initial value of id_TCEstTXT_2013.</param>
    Public Shared Function CreateTCEstTXT_2013(id_TCEstTXT_2013 As Integer) As TCEstTXT_2013
        Dim _TCEstTXT_2013 As TCEstTXT_2013 = New TCEstTXT_2013()
        ' For example, CreateTCEstTXT_2013(42) changes the key from 0 to 42 and fires both
        ' notifications on the new, still untracked instance.
        _TCEstTXT_2013.id_TCEstTXT_2013 = id_TCEstTXT_2013
        Return _TCEstTXT_2013
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TCEstTXT_2013 As Integer
        Get
            Return Me._id_TCEstTXT_2013
        End Get
        Set
            ' Skipping equal values keeps a repeated key assignment away from the change tracker,
            ' which can reject key changes on an entity it already tracks.
            If Me._id_TCEstTXT_2013 <> value Then
                Me.ReportPropertyChanging("id_TCEstTXT_2013")
                Me._id_TCEstTXT_2013 = StructuralObject.SetValidValue(value, "id_TCEstTXT_2013")
                Me.ReportPropertyChanged("id_TCEstTXT_2013")
            End If
        End Set
    End Property
    Private _id_TCEstTXT_2013 As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumMun As String
        Get
            Return Me._NumMun
        End Get
        Set
            Me.ReportPropertyChanging("NumMun")
            Me._NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            Me.ReportPropertyChanged("NumMun")
        End Set
    End Property
    Private _NumMun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Estado As String
        Get
            Return Me._Estado
        End Get
        Set
            Me.ReportPropertyChanging("Estado")
            ' SetValidValue checks only whether the string is null, so any Estado text is stored
            ' unchanged. No format or allowed-value check happens in this class.
            Me._Estado = StructuralObject.SetValidValue(value, True, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As String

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
    Public Property Tramite As String
        Get
            Return Me._Tramite
        End Get
        Set
            Me.ReportPropertyChanging("Tramite")
            Me._Tramite = StructuralObject.SetValidValue(value, True, "Tramite")
            Me.ReportPropertyChanged("Tramite")
        End Set
    End Property
    Private _Tramite As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha As System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' Fecha is a nullable Date and Nothing is accepted and stored, so readers must check
            ' HasValue before they use Value.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As System.Nullable(Of Date)

    #End Region

End Class
