' Defines an Entity Framework entity class that holds one DOCUDIG record: an integer key, a
' nullable date and a set of nullable string columns. Callers build an instance through the shared
' factory, which sets only the key, and then fill the other properties. Each setter goes through
' the same sequence: announce the change to the base EntityObject, pass the value through
' StructuralObject.SetValidValue, store it in a private backing field, then announce that the
' change is complete. Those notifications are how an attached object context tracks edits, so the
' properties have to be set through their setters and not by writing the fields.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps the class to the conceptual entity type DOCUDIG in PLANEAMIENTOModel. Serializable allows
''' binary serialization. DataContract with IsReference set to True makes the data contract
''' serializer write an instance once and use references for later appearances, so shared or cyclic
''' graphs survive a round trip.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="DOCUDIG")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class DOCUDIG
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Crear un nuevo objeto DOCUDIG.
    ''' </summary>
    ''' <param name="id_DOCUDIG">Valor inicial de la propiedad id_DOCUDIG.</param>
    Public Shared Function CreateDOCUDIG(id_DOCUDIG As Integer) As DOCUDIG
        ' Creates a detached instance, so no context tracks it yet. Every string property and
        ' FECHA_VISADO stay Nothing until something assigns them.
        Dim nuevoDocudig As DOCUDIG = New DOCUDIG()
        ' The key is assigned through the property, so the setter's guard and notifications run.
        ' For example, CreateDOCUDIG(7) moves the key from the field's default of 0 to 7 and
        ' raises the notifications. CreateDOCUDIG(0) matches the default, so the setter does
        ' nothing and the key simply stays 0.
        nuevoDocudig.id_DOCUDIG = id_DOCUDIG
        Return nuevoDocudig
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' This property is the entity key and the model declares it non-nullable, which fits the
    ''' Integer type. Its value identifies the row for the context, so two tracked instances with
    ''' the same key conflict.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_DOCUDIG() As Integer
        Get
            Return _id_DOCUDIG
        End Get
        Set(value As Integer)
            ' Unlike every other setter in this class, the key setter skips the whole change
            ' sequence when the value is unchanged. Reassigning the same key is therefore a no-op,
            ' while a different key on an entity that a context is tracking is rejected by Entity
            ' Framework.
            If (_id_DOCUDIG <> value) Then
                ReportPropertyChanging("id_DOCUDIG")
                ' The integer overload of SetValidValue has no nullability flag and gives the
                ' value back as it is. The call keeps this setter in the same shape as the others.
                _id_DOCUDIG = StructuralObject.SetValidValue(value, "id_DOCUDIG")
                ReportPropertyChanged("id_DOCUDIG")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 until the factory or a caller sets it.
    ''' </summary>
    Private _id_DOCUDIG As Integer

    ''' <summary>
    ''' Nullable string column. This property and every later String property follow the same
    ''' pattern: no equality check, SetValidValue called with isNullable set to True, and Changing
    ''' and Changed notifications around the assignment.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NUMERO_EXPEDIENTE_DOCUMENTO() As String
        Get
            Return _NUMERO_EXPEDIENTE_DOCUMENTO
        End Get
        Set(value As String)
            ' There is no comparison with the current value, so assigning the same string still
            ' raises both notifications.
            ReportPropertyChanging("NUMERO_EXPEDIENTE_DOCUMENTO")
            ' The True argument allows Nothing. A null-check exception is thrown only when this
            ' flag is False, so clearing the field is always accepted. Length and content are not
            ' checked here.
            _NUMERO_EXPEDIENTE_DOCUMENTO = StructuralObject.SetValidValue(value, True, "NUMERO_EXPEDIENTE_DOCUMENTO")
            ReportPropertyChanged("NUMERO_EXPEDIENTE_DOCUMENTO")
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned. Objects made by the factory leave it empty.
    ''' </summary>
    Private _NUMERO_EXPEDIENTE_DOCUMENTO As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TRABAJO() As String
        Get
            Return _TRABAJO
        End Get
        Set(value As String)
            ReportPropertyChanging("TRABAJO")
            _TRABAJO = StructuralObject.SetValidValue(value, True, "TRABAJO")
            ReportPropertyChanged("TRABAJO")
        End Set
    End Property
    Private _TRABAJO As String

    ''' <summary>
    ''' The only date column. It is Nullable(Of DateTime), so an unset date is Nothing rather than
    ''' DateTime.MinValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FECHA_VISADO() As Nullable(Of DateTime)
        Get
            Return _FECHA_VISADO
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FECHA_VISADO")
            ' The nullable DateTime overload of SetValidValue takes no isNullable flag, so Nothing
            ' passes straight through to the field.
            _FECHA_VISADO = StructuralObject.SetValidValue(value, "FECHA_VISADO")
            ReportPropertyChanged("FECHA_VISADO")
        End Set
    End Property
    ''' <summary>
    ''' Nothing by default, both after the factory and after deserialization when the member is
    ''' absent.
    ''' </summary>
    Private _FECHA_VISADO As Nullable(Of DateTime)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TIPO_DOCUMENTO() As String
        Get
            Return _TIPO_DOCUMENTO
        End Get
        Set(value As String)
            ReportPropertyChanging("TIPO_DOCUMENTO")
            _TIPO_DOCUMENTO = StructuralObject.SetValidValue(value, True, "TIPO_DOCUMENTO")
            ReportPropertyChanged("TIPO_DOCUMENTO")
        End Set
    End Property
    Private _TIPO_DOCUMENTO As String

    ''' <summary>
    ''' Same nullable string pattern. The Changing and Changed calls must name this exact property
    ''' string, because the tracking base class looks the property up by that name.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NUMERO_REGISTRO_LOCAL() As String
        Get
            Return _NUMERO_REGISTRO_LOCAL
        End Get
        Set(value As String)
            ReportPropertyChanging("NUMERO_REGISTRO_LOCAL")
            _NUMERO_REGISTRO_LOCAL = StructuralObject.SetValidValue(value, True, "NUMERO_REGISTRO_LOCAL")
            ReportPropertyChanged("NUMERO_REGISTRO_LOCAL")
        End Set
    End Property
    Private _NUMERO_REGISTRO_LOCAL As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DESCRIPCION_TRABAJO() As String
        Get
            Return _DESCRIPCION_TRABAJO
        End Get
        Set(value As String)
            ReportPropertyChanging("DESCRIPCION_TRABAJO")
            _DESCRIPCION_TRABAJO = StructuralObject.SetValidValue(value, True, "DESCRIPCION_TRABAJO")
            ReportPropertyChanged("DESCRIPCION_TRABAJO")
        End Set
    End Property
    Private _DESCRIPCION_TRABAJO As String

    ''' <summary>
    ''' An unconstrained nullable string. Any format rules for the value must be enforced by
    ''' callers.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LOCALIZACION() As String
        Get
            Return _LOCALIZACION
        End Get
        Set(value As String)
            ReportPropertyChanging("LOCALIZACION")
            _LOCALIZACION = StructuralObject.SetValidValue(value, True, "LOCALIZACION")
            ReportPropertyChanged("LOCALIZACION")
        End Set
    End Property
    Private _LOCALIZACION As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property POBLACION() As String
        Get
            Return _POBLACION
        End Get
        Set(value As String)
            ReportPropertyChanging("POBLACION")
            _POBLACION = StructuralObject.SetValidValue(value, True, "POBLACION")
            ReportPropertyChanged("POBLACION")
        End Set
    End Property
    Private _POBLACION As String

    ''' <summary>
    ''' APELLIDOS_ARQ1 through NOMBRE_ARQ4 are four numbered pairs of independent nullable strings.
    ''' The class does not check that the two members of a pair are filled together, and it does not
    ''' keep the numbering in order, so ARQ3 can be set while ARQ2 is Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property APELLIDOS_ARQ1() As String
        Get
            Return _APELLIDOS_ARQ1
        End Get
        Set(value As String)
            ReportPropertyChanging("APELLIDOS_ARQ1")
            _APELLIDOS_ARQ1 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ1")
            ReportPropertyChanged("APELLIDOS_ARQ1")
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Writing it directly would skip change notifications and leave a tracking
    ''' context unaware of the edit.
    ''' </summary>
    Private _APELLIDOS_ARQ1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NOMBRE_ARQ1() As String
        Get
            Return _NOMBRE_ARQ1
        End Get
        Set(value As String)
            ReportPropertyChanging("NOMBRE_ARQ1")
            _NOMBRE_ARQ1 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ1")
            ReportPropertyChanged("NOMBRE_ARQ1")
        End Set
    End Property
    Private _NOMBRE_ARQ1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property APELLIDOS_ARQ2() As String
        Get
            Return _APELLIDOS_ARQ2
        End Get
        Set(value As String)
            ReportPropertyChanging("APELLIDOS_ARQ2")
            _APELLIDOS_ARQ2 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ2")
            ReportPropertyChanged("APELLIDOS_ARQ2")
        End Set
    End Property
    Private _APELLIDOS_ARQ2 As String

    ''' <summary>
    ''' Same pattern as its paired APELLIDOS property. Each setter reports only its own name.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NOMBRE_ARQ2() As String
        Get
            Return _NOMBRE_ARQ2
        End Get
        Set(value As String)
            ReportPropertyChanging("NOMBRE_ARQ2")
            _NOMBRE_ARQ2 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ2")
            ReportPropertyChanged("NOMBRE_ARQ2")
        End Set
    End Property
    Private _NOMBRE_ARQ2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property APELLIDOS_ARQ3() As String
        Get
            Return _APELLIDOS_ARQ3
        End Get
        Set(value As String)
            ReportPropertyChanging("APELLIDOS_ARQ3")
            _APELLIDOS_ARQ3 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ3")
            ReportPropertyChanged("APELLIDOS_ARQ3")
        End Set
    End Property
    Private _APELLIDOS_ARQ3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NOMBRE_ARQ3() As String
        Get
            Return _NOMBRE_ARQ3
        End Get
        Set(value As String)
            ReportPropertyChanging("NOMBRE_ARQ3")
            _NOMBRE_ARQ3 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ3")
            ReportPropertyChanged("NOMBRE_ARQ3")
        End Set
    End Property
    Private _NOMBRE_ARQ3 As String

    ''' <summary>
    ''' Last of the four numbered pairs. A fifth pair would need its own scalar property with both
    ''' attributes and matching notification names.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property APELLIDOS_ARQ4() As String
        Get
            Return _APELLIDOS_ARQ4
        End Get
        Set(value As String)
            ReportPropertyChanging("APELLIDOS_ARQ4")
            _APELLIDOS_ARQ4 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ4")
            ReportPropertyChanged("APELLIDOS_ARQ4")
        End Set
    End Property
    Private _APELLIDOS_ARQ4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NOMBRE_ARQ4() As String
        Get
            Return _NOMBRE_ARQ4
        End Get
        Set(value As String)
            ReportPropertyChanging("NOMBRE_ARQ4")
            _NOMBRE_ARQ4 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ4")
            ReportPropertyChanged("NOMBRE_ARQ4")
        End Set
    End Property
    Private _NOMBRE_ARQ4 As String

    ''' <summary>
    ''' PROPIEDAD_1 through PROPIEDAD_10 are ten interchangeable nullable string columns with
    ''' identical setters. Only the numeric suffix tells them apart, so the names passed to
    ''' ReportPropertyChanging and ReportPropertyChanged must match each suffix exactly.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_1() As String
        Get
            Return _PROPIEDAD_1
        End Get
        Set(value As String)
            ' If this name were copied from another PROPIEDAD property by mistake, the change
            ' would be reported for the wrong property while this one was updated silently.
            ReportPropertyChanging("PROPIEDAD_1")
            _PROPIEDAD_1 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_1")
            ReportPropertyChanged("PROPIEDAD_1")
        End Set
    End Property
    Private _PROPIEDAD_1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_2() As String
        Get
            Return _PROPIEDAD_2
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_2")
            _PROPIEDAD_2 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_2")
            ReportPropertyChanged("PROPIEDAD_2")
        End Set
    End Property
    Private _PROPIEDAD_2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_3() As String
        Get
            Return _PROPIEDAD_3
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_3")
            _PROPIEDAD_3 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_3")
            ReportPropertyChanged("PROPIEDAD_3")
        End Set
    End Property
    Private _PROPIEDAD_3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_4() As String
        Get
            Return _PROPIEDAD_4
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_4")
            _PROPIEDAD_4 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_4")
            ReportPropertyChanged("PROPIEDAD_4")
        End Set
    End Property
    Private _PROPIEDAD_4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_5() As String
        Get
            Return _PROPIEDAD_5
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_5")
            _PROPIEDAD_5 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_5")
            ReportPropertyChanged("PROPIEDAD_5")
        End Set
    End Property
    Private _PROPIEDAD_5 As String

    ''' <summary>
    ''' Same nullable string handling. A caller can set any subset of the ten, and the unset ones
    ''' stay Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_6() As String
        Get
            Return _PROPIEDAD_6
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_6")
            _PROPIEDAD_6 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_6")
            ReportPropertyChanged("PROPIEDAD_6")
        End Set
    End Property
    Private _PROPIEDAD_6 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_7() As String
        Get
            Return _PROPIEDAD_7
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_7")
            _PROPIEDAD_7 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_7")
            ReportPropertyChanged("PROPIEDAD_7")
        End Set
    End Property
    Private _PROPIEDAD_7 As String

    ''' <summary>
    ''' DataMemberAttribute includes the property in the data contract. Serialized output therefore
    ''' holds all ten PROPIEDAD values, including the ones that are Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_8() As String
        Get
            Return _PROPIEDAD_8
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_8")
            _PROPIEDAD_8 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_8")
            ReportPropertyChanged("PROPIEDAD_8")
        End Set
    End Property
    Private _PROPIEDAD_8 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_9() As String
        Get
            Return _PROPIEDAD_9
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_9")
            _PROPIEDAD_9 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_9")
            ReportPropertyChanged("PROPIEDAD_9")
        End Set
    End Property
    Private _PROPIEDAD_9 As String

    ''' <summary>
    ''' Tenth and last of the numbered PROPIEDAD properties. The class enforces no ordering or
    ''' relationship among them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PROPIEDAD_10() As String
        Get
            Return _PROPIEDAD_10
        End Get
        Set(value As String)
            ReportPropertyChanging("PROPIEDAD_10")
            _PROPIEDAD_10 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_10")
            ReportPropertyChanged("PROPIEDAD_10")
        End Set
    End Property
    Private _PROPIEDAD_10 As String

    ''' <summary>
    ''' Final nullable string column, handled exactly like the others. Only nullability goes through
    ''' SetValidValue, so any size limit for long content comes from the store mapping and not from
    ''' this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DOCUMENTOS_DIG() As String
        Get
            Return _DOCUMENTOS_DIG
        End Get
        Set(value As String)
            ' Raised even when the value is unchanged, as with every string setter, so a tracking
            ' context receives an edit notification on each assignment.
            ReportPropertyChanging("DOCUMENTOS_DIG")
            _DOCUMENTOS_DIG = StructuralObject.SetValidValue(value, True, "DOCUMENTOS_DIG")
            ReportPropertyChanged("DOCUMENTOS_DIG")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the last column. A new property added below needs a matching private
    ''' field, both attributes and the Changing and Changed pair.
    ''' </summary>
    Private _DOCUMENTOS_DIG As String

#End Region

End Class
