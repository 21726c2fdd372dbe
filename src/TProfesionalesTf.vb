' Models a TProfesionalesTf row of PLANEAMIENTOModel as an Entity Framework EntityObject: an
' integer key, NumMun text, ordering columns and the Tf text. TProfesionales.Telefono queries
' these rows by NumMun and returns the Tf of the first match, so NumMun and Tf here feed that
' property. Setters follow the same SetValidValue and change-report sequence as the other
' entities.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TProfesionalesTf")>
<DataContract(IsReference:=True)>
Partial Public Class TProfesionalesTf
    Inherits EntityObject

    Private _id_TProfesionalesTf As Integer
    Private _NumMun As String
    ''' <summary>
    ''' A nullable Byte, from 0 to 255 when set; OrdenTf below is text instead.
    ''' </summary>
    Private _OrdenMun As Nullable(Of Byte)
    Private _Mun As String
    Private _Tf As String
    Private _OrdenTf As String

    ''' <summary>
    ''' Only the key is set. Telefono's query reads rows from the database, so an entity created
    ''' here is not found by it until it is saved.
    ''' </summary>
    Public Shared Function CreateTProfesionalesTf(id_TProfesionalesTf As Integer) As TProfesionalesTf
        Dim entidad As TProfesionalesTf = New TProfesionalesTf()
        entidad.id_TProfesionalesTf = id_TProfesionalesTf
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id_TProfesionalesTf() As Integer
        Get
            Return _id_TProfesionalesTf
        End Get
        Set(value As Integer)
            ' An unchanged key produces no notifications; a changed key on a tracked entity is
            ' refused by Entity Framework.
            If Not (_id_TProfesionalesTf = value) Then
                ReportPropertyChanging("id_TProfesionalesTf")
                _id_TProfesionalesTf = StructuralObject.SetValidValue(value, "id_TProfesionalesTf")
                ReportPropertyChanged("id_TProfesionalesTf")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(value As String)
            ' Telefono's query compares this value with TProfesionales.NumMun. Changing it here
            ' moves this row into a different profesional's lookup.
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property OrdenMun() As Nullable(Of Byte)
        Get
            Return _OrdenMun
        End Get
        Set(value As Nullable(Of Byte))
            ReportPropertyChanging("OrdenMun")
            _OrdenMun = StructuralObject.SetValidValue(value, "OrdenMun")
            ReportPropertyChanged("OrdenMun")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Mun() As String
        Get
            Return _Mun
        End Get
        Set(value As String)
            ReportPropertyChanging("Mun")
            _Mun = StructuralObject.SetValidValue(value, True, "Mun")
            ReportPropertyChanged("Mun")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Tf() As String
        Get
            Return _Tf
        End Get
        Set(value As String)
            ' Tf is the value Telefono returns, so a Nothing stored here comes back from Telefono
            ' as Nothing.
            ReportPropertyChanging("Tf")
            _Tf = StructuralObject.SetValidValue(value, True, "Tf")
            ReportPropertyChanged("Tf")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property OrdenTf() As String
        Get
            Return _OrdenTf
        End Get
        Set(value As String)
            ReportPropertyChanging("OrdenTf")
            _OrdenTf = StructuralObject.SetValidValue(value, True, "OrdenTf")
            ReportPropertyChanged("OrdenTf")
        End Set
    End Property

End Class
