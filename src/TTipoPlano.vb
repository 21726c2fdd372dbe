Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TTipoPlano")>
<DataContract(IsReference:=True)>
Public Class TTipoPlano
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key; holds 0 until the factory or the setter assigns a value.
    ''' </summary>
    Private _id_TTipoPlano As Integer
    Private _IdTipPla As Nullable(Of Integer)
    Private _NumMun As String
    Private _TipPla As String
    Private _NomFig As String
    Private _NomGru As String
    Private _NomPla As String
    Private _Res As String

    ''' <summary>
    ''' Leaves every field at its default: key 0, IdTipPla without a value and all strings Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Assigns only the key, through the property setter, so change notification runs. The other
    ''' columns stay Nothing. With CreateTTipoPlano(0) the setter's equality guard skips the
    ''' assignment, because the field is already 0.
    ''' </summary>
    Public Shared Function CreateTTipoPlano(id_TTipoPlano As Integer) As TTipoPlano
        Dim o As New TTipoPlano()
        o.id_TTipoPlano = id_TTipoPlano
        Return o
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the entity key, and IsNullable:=False matches the
    ''' non-nullable Integer type.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id_TTipoPlano() As Integer
        Get
            Return _id_TTipoPlano
        End Get
        Set(value As Integer)
            ' Only a different value is reported and stored, so assigning the current key again
            ' raises no PropertyChanging/PropertyChanged pair.
            If Not (_id_TTipoPlano = value) Then
                ' Changing must be reported before the field is overwritten and Changed after it,
                ' so change tracking sees the old value and then the new one.
                ReportPropertyChanging("id_TTipoPlano")
                _id_TTipoPlano = StructuralObject.SetValidValue(value, "id_TTipoPlano")
                ReportPropertyChanged("id_TTipoPlano")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IdTipPla() As Nullable(Of Integer)
        Get
            Return _IdTipPla
        End Get
        Set(value As Nullable(Of Integer))
            ' Non-key setters have no equality guard, so assigning the same value still reports a
            ' change.
            ReportPropertyChanging("IdTipPla")
            _IdTipPla = StructuralObject.SetValidValue(value, "IdTipPla")
            ReportPropertyChanged("IdTipPla")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(value As String)
            ReportPropertyChanging("NumMun")
            ' The True argument lets SetValidValue accept Nothing, matching IsNullable:=True on
            ' the attribute; every string property of this class follows this pattern.
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipPla() As String
        Get
            Return _TipPla
        End Get
        Set(value As String)
            ReportPropertyChanging("TipPla")
            _TipPla = StructuralObject.SetValidValue(value, True, "TipPla")
            ReportPropertyChanged("TipPla")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NomFig() As String
        Get
            Return _NomFig
        End Get
        Set(value As String)
            ReportPropertyChanging("NomFig")
            _NomFig = StructuralObject.SetValidValue(value, True, "NomFig")
            ReportPropertyChanged("NomFig")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NomGru() As String
        Get
            Return _NomGru
        End Get
        Set(value As String)
            ReportPropertyChanging("NomGru")
            ' Same notify, validate and store sequence as the other nullable string columns.
            _NomGru = StructuralObject.SetValidValue(value, True, "NomGru")
            ReportPropertyChanged("NomGru")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NomPla() As String
        Get
            Return _NomPla
        End Get
        Set(value As String)
            ReportPropertyChanging("NomPla")
            _NomPla = StructuralObject.SetValidValue(value, True, "NomPla")
            ReportPropertyChanged("NomPla")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Res() As String
        Get
            Return _Res
        End Get
        Set(value As String)
            ReportPropertyChanging("Res")
            ' Last nullable string column; like the others, Nothing is stored as is.
            _Res = StructuralObject.SetValidValue(value, True, "Res")
            ReportPropertyChanged("Res")
        End Set
    End Property

End Class
