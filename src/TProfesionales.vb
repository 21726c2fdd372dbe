' Maps a TProfesionales row of PLANEAMIENTOModel as an Entity Framework EntityObject with an
' integer key and nullable columns, plus a read-only Telefono that looks up a related
' TProfesionalesTf row. Scalar setters validate through StructuralObject.SetValidValue and report
' changes before and after storing. Telefono is computed on each read by querying the context
' returned by ObtieneContexto, matching rows by NumMun. It is neither mapped nor marked
' DataMember, so it is not stored or serialized by the DataContractSerializer.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports tsl5.Extensiones

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TProfesionales")>
<DataContract(IsReference:=True)>
Partial Public Class TProfesionales
    Inherits EntityObject

    Private _id_TProfesionales As Integer
    Private _NumMun As String
    ''' <summary>
    ''' A nullable Byte, so any set value lies in 0 to 255; OrdenNom, by contrast, is text.
    ''' </summary>
    Private _OrdenMun As Nullable(Of Byte)
    Private _Mun As String
    Private _TipPro As String
    Private _Nom As String
    Private _OrdenNom As String

    ''' <summary>
    ''' Sets only the key. For example, CreateTProfesionales(8) gives an entity with key 8 and every
    ''' other column Nothing, including the NumMun that Telefono searches by.
    ''' </summary>
    Public Shared Function CreateTProfesionales(id_TProfesionales As Integer) As TProfesionales
        Dim entidad As TProfesionales = New TProfesionales()
        entidad.id_TProfesionales = id_TProfesionales
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id_TProfesionales() As Integer
        Get
            Return _id_TProfesionales
        End Get
        Set(value As Integer)
            ' Repeating the current key skips both notifications; a different key on a tracked
            ' entity is refused by Entity Framework.
            If Not (_id_TProfesionales = value) Then
                ReportPropertyChanging("id_TProfesionales")
                _id_TProfesionales = StructuralObject.SetValidValue(value, "id_TProfesionales")
                ReportPropertyChanged("id_TProfesionales")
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
            ' NumMun is also the value Telefono searches for, so changing it changes which
            ' TProfesionalesTf row that property reads on its next access.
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
    Public Property TipPro() As String
        Get
            Return _TipPro
        End Get
        Set(value As String)
            ReportPropertyChanging("TipPro")
            _TipPro = StructuralObject.SetValidValue(value, True, "TipPro")
            ReportPropertyChanged("TipPro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nom() As String
        Get
            Return _Nom
        End Get
        Set(value As String)
            ReportPropertyChanging("Nom")
            _Nom = StructuralObject.SetValidValue(value, True, "Nom")
            ReportPropertyChanged("Nom")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property OrdenNom() As String
        Get
            Return _OrdenNom
        End Get
        Set(value As String)
            ReportPropertyChanging("OrdenNom")
            _OrdenNom = StructuralObject.SetValidValue(value, True, "OrdenNom")
            ReportPropertyChanged("OrdenNom")
        End Set
    End Property

    ''' <summary>
    ''' This property has no backing field or cache. Every read runs a new query, so the result
    ''' reflects the TProfesionalesTf rows at the moment of reading.
    ''' </summary>
    Public ReadOnly Property Telefono As String
        Get
            ' If ObtieneContexto gives Nothing, the next statement throws a NullReferenceException
            ' when it reaches TProfesionalesTf.
            Dim contexto As PLANEAMIENTOEntities = Me.ObtieneContexto

            ' Nothing when no TProfesionalesTf row has this NumMun.
            ' With several matches, the query has no ordering, so which Tf comes back is not
            ' fixed. The match is exact text equality, so "07" does not find "7". The returned Tf
            ' may itself be Nothing.
            Return (From x In contexto.TProfesionalesTf Where x.NumMun = Me.NumMun).FirstOrDefault?.Tf

        End Get
    End Property

End Class
