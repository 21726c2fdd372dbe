' Defines an Entity Framework entity for the XXZ type of the PLANEAMIENTOModel conceptual model,
' with an integer key, many optional text columns and one optional date. Every property keeps its
' value in a private backing field. Each write goes through the same five steps: a partial
' Changing hook, ReportPropertyChanging, StructuralObject.SetValidValue, ReportPropertyChanged and
' a partial Changed hook. The two Report calls let the owning ObjectContext record original values
' and let bound listeners receive PropertyChanging and PropertyChanged events. CreateXXZ produces
' a new, detached instance with only its key filled in.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="XXZ")> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class XXZ
    Inherits EntityObject

    ''' <summary>
    ''' Builds a detached instance with only the key set, so every other property stays Nothing
    ''' until it is assigned. For example, CreateXXZ(42) returns an object whose id_XXZ is 42 and
    ''' whose TRABAJO, FECHA_VISADO and the rest are Nothing. Passing 0 leaves the field at its
    ''' default of 0, and because of the equality guard in the setter it raises no notification.
    ''' </summary>
    Public Shared Function CreateXXZ(ByVal id_XXZ As Integer) As XXZ
        Dim entidad As New XXZ()
        ' The key is assigned through the property rather than the field, so the hooks and change
        ' reports run even though no context is attached yet.
        entidad.id_XXZ = id_XXZ
        Return entidad
    End Function

    ''' <summary>
    ''' EntityKeyProperty True marks id_XXZ as the entity key that the context uses to resolve
    ''' identity, and IsNullable False matches the non-nullable Integer type.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property id_XXZ() As Integer
        Get
            ' Returns the field directly, so a new instance reads 0 until the key is assigned.
            Return Me._id_XXZ
        End Get
        Set(ByVal value As Integer)
            ' Only this setter compares before writing. Assigning the value it already holds does
            ' nothing: no hook runs and no change is reported. Entity Framework rejects a key
            ' change on an entity it already tracks as saved, and this guard lets code reassign
            ' the current key without reaching that check.
            If Not Me._id_XXZ = value Then
                ' The Changing hook receives the incoming value while the field still holds the
                ' old one. Like every partial hook here, the call has no effect unless another
                ' part of the partial class supplies a body.
                Me.Onid_XXZChanging(value)
                ' ReportPropertyChanging must run before the field is overwritten so the change
                ' tracker can capture the original value. The string must equal the model property
                ' name.
                Me.ReportPropertyChanging("id_XXZ")
                ' For a plain Integer, SetValidValue returns the value unchanged. It is called
                ' only so that every type follows the same pattern.
                Me._id_XXZ = StructuralObject.SetValidValue(value, "id_XXZ")
                ' ReportPropertyChanged must follow with the same name as the pending Changing
                ' report. A missing or mismatched pair makes Entity Framework throw instead of
                ' recording the change.
                Me.ReportPropertyChanged("id_XXZ")
                ' Runs after the new key is stored and reported, so a body that reads id_XXZ here
                ' sees the new value.
                Me.Onid_XXZChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer defaults to 0, which is the key an instance carries until it is set or loaded.
    ''' </summary>
    Private _id_XXZ As Integer
    Partial Private Sub Onid_XXZChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub Onid_XXZChanged()
    End Sub

    ''' <summary>
    ''' This property is not part of the key and is nullable in the model, so a row with no value in
    ''' this column loads as Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NUMERO_EXPEDIENTE_DOCUMENTO() As String
        Get
            ' Returns the field directly, so a caller gets Nothing rather than an empty string
            ' when no value is stored.
            Return Me._NUMERO_EXPEDIENTE_DOCUMENTO
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter, this one has no equality check. Assigning the same text again
            ' still runs both hooks and both reports, so listeners see a change even though the
            ' value is identical.
            Me.OnNUMERO_EXPEDIENTE_DOCUMENTOChanging(value)
            Me.ReportPropertyChanging("NUMERO_EXPEDIENTE_DOCUMENTO")
            ' The True argument declares the property nullable, so SetValidValue accepts Nothing
            ' and returns the string as given. With False, Nothing would throw a
            ' ConstraintException before the field changes.
            Me._NUMERO_EXPEDIENTE_DOCUMENTO = StructuralObject.SetValidValue(value, True, "NUMERO_EXPEDIENTE_DOCUMENTO")
            Me.ReportPropertyChanged("NUMERO_EXPEDIENTE_DOCUMENTO")
            ' The Changed hook is the last step, so a body can rely on both the field and the
            ' tracker already holding the new text.
            Me.OnNUMERO_EXPEDIENTE_DOCUMENTOChanged()
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until the property is assigned or loaded. An empty string is stored as itself,
    ''' so Nothing and an empty string stay distinct.
    ''' </summary>
    Private _NUMERO_EXPEDIENTE_DOCUMENTO As String
    Partial Private Sub OnNUMERO_EXPEDIENTE_DOCUMENTOChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNUMERO_EXPEDIENTE_DOCUMENTOChanged()
    End Sub

    ''' <summary>
    ''' Uses the same nullable text pattern. SetValidValue checks only for Nothing, not for length,
    ''' so a string of any length reaches the field.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TRABAJO() As String
        Get
            Return Me._TRABAJO
        End Get
        Set(ByVal value As String)
            Me.OnTRABAJOChanging(value)
            Me.ReportPropertyChanging("TRABAJO")
            ' If the literal is renamed without renaming the property, the report is made against
            ' a name the model does not know.
            Me._TRABAJO = StructuralObject.SetValidValue(value, True, "TRABAJO")
            Me.ReportPropertyChanged("TRABAJO")
            Me.OnTRABAJOChanged()
        End Set
    End Property
    Private _TRABAJO As String
    Partial Private Sub OnTRABAJOChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTRABAJOChanged()
    End Sub

    ''' <summary>
    ''' This is the only date property. Nullable(Of Date) lets the column be empty, and HasValue
    ''' tells a stored date apart from none.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FECHA_VISADO() As Nullable(Of Date)
        Get
            Return Me._FECHA_VISADO
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.OnFECHA_VISADOChanging(value)
            Me.ReportPropertyChanging("FECHA_VISADO")
            ' The Nullable(Of Date) overload of SetValidValue takes no nullability flag and
            ' returns the value as given, including Nothing.
            Me._FECHA_VISADO = StructuralObject.SetValidValue(value, "FECHA_VISADO")
            Me.ReportPropertyChanged("FECHA_VISADO")
            Me.OnFECHA_VISADOChanged()
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Nothing, so HasValue is False on a new object. Reading .Value before a date is
    ''' set throws InvalidOperationException.
    ''' </summary>
    Private _FECHA_VISADO As Nullable(Of Date)
    Partial Private Sub OnFECHA_VISADOChanging(ByVal value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFECHA_VISADOChanged()
    End Sub

    ''' <summary>
    ''' Free text. No list of allowed values is enforced here, so any string or Nothing is accepted.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TIPO_DOCUMENTO() As String
        Get
            Return Me._TIPO_DOCUMENTO
        End Get
        Set(ByVal value As String)
            Me.OnTIPO_DOCUMENTOChanging(value)
            Me.ReportPropertyChanging("TIPO_DOCUMENTO")
            Me._TIPO_DOCUMENTO = StructuralObject.SetValidValue(value, True, "TIPO_DOCUMENTO")
            Me.ReportPropertyChanged("TIPO_DOCUMENTO")
            Me.OnTIPO_DOCUMENTOChanged()
        End Set
    End Property
    Private _TIPO_DOCUMENTO As String
    Partial Private Sub OnTIPO_DOCUMENTOChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTIPO_DOCUMENTOChanged()
    End Sub

    ''' <summary>
    ''' Typed as String, so leading zeros and non-digit characters are kept exactly as assigned.
    ''' Comparisons are textual: "10" sorts before "9".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NUMERO_REGISTRO_LOCAL() As String
        Get
            Return Me._NUMERO_REGISTRO_LOCAL
        End Get
        Set(ByVal value As String)
            Me.OnNUMERO_REGISTRO_LOCALChanging(value)
            Me.ReportPropertyChanging("NUMERO_REGISTRO_LOCAL")
            Me._NUMERO_REGISTRO_LOCAL = StructuralObject.SetValidValue(value, True, "NUMERO_REGISTRO_LOCAL")
            Me.ReportPropertyChanged("NUMERO_REGISTRO_LOCAL")
            Me.OnNUMERO_REGISTRO_LOCALChanged()
        End Set
    End Property
    Private _NUMERO_REGISTRO_LOCAL As String
    Partial Private Sub OnNUMERO_REGISTRO_LOCALChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNUMERO_REGISTRO_LOCALChanged()
    End Sub

    ''' <summary>
    ''' Uses the same nullable text handling as TRABAJO, and nothing ties the two together, so
    ''' either can be set without the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property DESCRIPCION_TRABAJO() As String
        Get
            Return Me._DESCRIPCION_TRABAJO
        End Get
        Set(ByVal value As String)
            Me.OnDESCRIPCION_TRABAJOChanging(value)
            Me.ReportPropertyChanging("DESCRIPCION_TRABAJO")
            Me._DESCRIPCION_TRABAJO = StructuralObject.SetValidValue(value, True, "DESCRIPCION_TRABAJO")
            Me.ReportPropertyChanged("DESCRIPCION_TRABAJO")
            Me.OnDESCRIPCION_TRABAJOChanged()
        End Set
    End Property
    Private _DESCRIPCION_TRABAJO As String
    Partial Private Sub OnDESCRIPCION_TRABAJOChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDESCRIPCION_TRABAJOChanged()
    End Sub

    ''' <summary>
    ''' Nullable free text. Nothing validates its content or its relation to POBLACION.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property LOCALIZACION() As String
        Get
            Return Me._LOCALIZACION
        End Get
        Set(ByVal value As String)
            Me.OnLOCALIZACIONChanging(value)
            Me.ReportPropertyChanging("LOCALIZACION")
            Me._LOCALIZACION = StructuralObject.SetValidValue(value, True, "LOCALIZACION")
            Me.ReportPropertyChanged("LOCALIZACION")
            Me.OnLOCALIZACIONChanged()
        End Set
    End Property
    Private _LOCALIZACION As String
    Partial Private Sub OnLOCALIZACIONChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnLOCALIZACIONChanged()
    End Sub

    ''' <summary>
    ''' Nullable free text. Like every string setter here, it reports a change even when the same
    ''' value is assigned again.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property POBLACION() As String
        Get
            Return Me._POBLACION
        End Get
        Set(ByVal value As String)
            Me.OnPOBLACIONChanging(value)
            Me.ReportPropertyChanging("POBLACION")
            Me._POBLACION = StructuralObject.SetValidValue(value, True, "POBLACION")
            Me.ReportPropertyChanged("POBLACION")
            Me.OnPOBLACIONChanged()
        End Set
    End Property
    Private _POBLACION As String
    Partial Private Sub OnPOBLACIONChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPOBLACIONChanged()
    End Sub

    ''' <summary>
    ''' APELLIDOS_ARQ1 through NOMBRE_ARQ4 form four surname and name pairs with identical handling.
    ''' Nothing links the two members of a pair, so one can be set while the other stays Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property APELLIDOS_ARQ1() As String
        Get
            Return Me._APELLIDOS_ARQ1
        End Get
        Set(ByVal value As String)
            Me.OnAPELLIDOS_ARQ1Changing(value)
            Me.ReportPropertyChanging("APELLIDOS_ARQ1")
            ' Each pair member passes its own literal to both reports and to SetValidValue. When
            ' copying a block, all three literals must be changed together.
            Me._APELLIDOS_ARQ1 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ1")
            Me.ReportPropertyChanged("APELLIDOS_ARQ1")
            Me.OnAPELLIDOS_ARQ1Changed()
        End Set
    End Property
    Private _APELLIDOS_ARQ1 As String
    Partial Private Sub OnAPELLIDOS_ARQ1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnAPELLIDOS_ARQ1Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NOMBRE_ARQ1() As String
        Get
            Return Me._NOMBRE_ARQ1
        End Get
        Set(ByVal value As String)
            Me.OnNOMBRE_ARQ1Changing(value)
            Me.ReportPropertyChanging("NOMBRE_ARQ1")
            Me._NOMBRE_ARQ1 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ1")
            Me.ReportPropertyChanged("NOMBRE_ARQ1")
            Me.OnNOMBRE_ARQ1Changed()
        End Set
    End Property
    Private _NOMBRE_ARQ1 As String
    Partial Private Sub OnNOMBRE_ARQ1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnNOMBRE_ARQ1Changed()
    End Sub

    ''' <summary>
    ''' The second pair. It behaves exactly like the first and does not depend on it being filled.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property APELLIDOS_ARQ2() As String
        Get
            Return Me._APELLIDOS_ARQ2
        End Get
        Set(ByVal value As String)
            Me.OnAPELLIDOS_ARQ2Changing(value)
            Me.ReportPropertyChanging("APELLIDOS_ARQ2")
            Me._APELLIDOS_ARQ2 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ2")
            Me.ReportPropertyChanged("APELLIDOS_ARQ2")
            Me.OnAPELLIDOS_ARQ2Changed()
        End Set
    End Property
    Private _APELLIDOS_ARQ2 As String
    Partial Private Sub OnAPELLIDOS_ARQ2Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnAPELLIDOS_ARQ2Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NOMBRE_ARQ2() As String
        Get
            Return Me._NOMBRE_ARQ2
        End Get
        Set(ByVal value As String)
            Me.OnNOMBRE_ARQ2Changing(value)
            Me.ReportPropertyChanging("NOMBRE_ARQ2")
            Me._NOMBRE_ARQ2 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ2")
            Me.ReportPropertyChanged("NOMBRE_ARQ2")
            Me.OnNOMBRE_ARQ2Changed()
        End Set
    End Property
    Private _NOMBRE_ARQ2 As String
    Partial Private Sub OnNOMBRE_ARQ2Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnNOMBRE_ARQ2Changed()
    End Sub

    ''' <summary>
    ''' The third pair. It has the same nullable text handling and no ordering requirement relative
    ''' to the other pairs.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property APELLIDOS_ARQ3() As String
        Get
            Return Me._APELLIDOS_ARQ3
        End Get
        Set(ByVal value As String)
            Me.OnAPELLIDOS_ARQ3Changing(value)
            Me.ReportPropertyChanging("APELLIDOS_ARQ3")
            Me._APELLIDOS_ARQ3 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ3")
            Me.ReportPropertyChanged("APELLIDOS_ARQ3")
            Me.OnAPELLIDOS_ARQ3Changed()
        End Set
    End Property
    Private _APELLIDOS_ARQ3 As String
    Partial Private Sub OnAPELLIDOS_ARQ3Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnAPELLIDOS_ARQ3Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NOMBRE_ARQ3() As String
        Get
            Return Me._NOMBRE_ARQ3
        End Get
        Set(ByVal value As String)
            Me.OnNOMBRE_ARQ3Changing(value)
            Me.ReportPropertyChanging("NOMBRE_ARQ3")
            Me._NOMBRE_ARQ3 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ3")
            Me.ReportPropertyChanged("NOMBRE_ARQ3")
            Me.OnNOMBRE_ARQ3Changed()
        End Set
    End Property
    Private _NOMBRE_ARQ3 As String
    Partial Private Sub OnNOMBRE_ARQ3Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnNOMBRE_ARQ3Changed()
    End Sub

    ''' <summary>
    ''' The fourth and last pair. Supporting a fifth would need a new property, field and pair of
    ''' hooks, each with matching names in both attributes and all literals.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property APELLIDOS_ARQ4() As String
        Get
            Return Me._APELLIDOS_ARQ4
        End Get
        Set(ByVal value As String)
            Me.OnAPELLIDOS_ARQ4Changing(value)
            Me.ReportPropertyChanging("APELLIDOS_ARQ4")
            Me._APELLIDOS_ARQ4 = StructuralObject.SetValidValue(value, True, "APELLIDOS_ARQ4")
            Me.ReportPropertyChanged("APELLIDOS_ARQ4")
            Me.OnAPELLIDOS_ARQ4Changed()
        End Set
    End Property
    Private _APELLIDOS_ARQ4 As String
    Partial Private Sub OnAPELLIDOS_ARQ4Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnAPELLIDOS_ARQ4Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NOMBRE_ARQ4() As String
        Get
            Return Me._NOMBRE_ARQ4
        End Get
        Set(ByVal value As String)
            Me.OnNOMBRE_ARQ4Changing(value)
            Me.ReportPropertyChanging("NOMBRE_ARQ4")
            Me._NOMBRE_ARQ4 = StructuralObject.SetValidValue(value, True, "NOMBRE_ARQ4")
            Me.ReportPropertyChanged("NOMBRE_ARQ4")
            Me.OnNOMBRE_ARQ4Changed()
        End Set
    End Property
    Private _NOMBRE_ARQ4 As String
    Partial Private Sub OnNOMBRE_ARQ4Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnNOMBRE_ARQ4Changed()
    End Sub

    ''' <summary>
    ''' PROPIEDAD_1 through PROPIEDAD_10 are ten independent nullable text columns. Each one reports
    ''' under its own name, so the tracker can mark any one of them modified without touching the
    ''' others.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_1() As String
        Get
            Return Me._PROPIEDAD_1
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_1Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_1")
            ' The True flag here is what allows Nothing. Switching it to False would make Nothing
            ' throw ConstraintException, and the model attribute's IsNullable would then disagree
            ' with the setter.
            Me._PROPIEDAD_1 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_1")
            Me.ReportPropertyChanged("PROPIEDAD_1")
            Me.OnPROPIEDAD_1Changed()
        End Set
    End Property
    Private _PROPIEDAD_1 As String
    Partial Private Sub OnPROPIEDAD_1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_1Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_2() As String
        Get
            Return Me._PROPIEDAD_2
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_2Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_2")
            Me._PROPIEDAD_2 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_2")
            Me.ReportPropertyChanged("PROPIEDAD_2")
            Me.OnPROPIEDAD_2Changed()
        End Set
    End Property
    Private _PROPIEDAD_2 As String
    Partial Private Sub OnPROPIEDAD_2Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_2Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_3() As String
        Get
            Return Me._PROPIEDAD_3
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_3Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_3")
            Me._PROPIEDAD_3 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_3")
            Me.ReportPropertyChanged("PROPIEDAD_3")
            Me.OnPROPIEDAD_3Changed()
        End Set
    End Property
    Private _PROPIEDAD_3 As String
    Partial Private Sub OnPROPIEDAD_3Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_3Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_4() As String
        Get
            Return Me._PROPIEDAD_4
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_4Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_4")
            Me._PROPIEDAD_4 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_4")
            Me.ReportPropertyChanged("PROPIEDAD_4")
            Me.OnPROPIEDAD_4Changed()
        End Set
    End Property
    Private _PROPIEDAD_4 As String
    Partial Private Sub OnPROPIEDAD_4Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_4Changed()
    End Sub

    ''' <summary>
    ''' Has the same handling as PROPIEDAD_1. The number in the name is the only thing that
    ''' distinguishes these ten blocks.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_5() As String
        Get
            Return Me._PROPIEDAD_5
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_5Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_5")
            Me._PROPIEDAD_5 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_5")
            Me.ReportPropertyChanged("PROPIEDAD_5")
            Me.OnPROPIEDAD_5Changed()
        End Set
    End Property
    Private _PROPIEDAD_5 As String
    Partial Private Sub OnPROPIEDAD_5Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_5Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_6() As String
        Get
            Return Me._PROPIEDAD_6
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_6Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_6")
            Me._PROPIEDAD_6 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_6")
            Me.ReportPropertyChanged("PROPIEDAD_6")
            Me.OnPROPIEDAD_6Changed()
        End Set
    End Property
    Private _PROPIEDAD_6 As String
    Partial Private Sub OnPROPIEDAD_6Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_6Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_7() As String
        Get
            Return Me._PROPIEDAD_7
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_7Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_7")
            Me._PROPIEDAD_7 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_7")
            Me.ReportPropertyChanged("PROPIEDAD_7")
            Me.OnPROPIEDAD_7Changed()
        End Set
    End Property
    Private _PROPIEDAD_7 As String
    Partial Private Sub OnPROPIEDAD_7Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_7Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_8() As String
        Get
            Return Me._PROPIEDAD_8
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_8Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_8")
            Me._PROPIEDAD_8 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_8")
            Me.ReportPropertyChanged("PROPIEDAD_8")
            Me.OnPROPIEDAD_8Changed()
        End Set
    End Property
    Private _PROPIEDAD_8 As String
    Partial Private Sub OnPROPIEDAD_8Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_8Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_9() As String
        Get
            Return Me._PROPIEDAD_9
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_9Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_9")
            Me._PROPIEDAD_9 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_9")
            Me.ReportPropertyChanged("PROPIEDAD_9")
            Me.OnPROPIEDAD_9Changed()
        End Set
    End Property
    Private _PROPIEDAD_9 As String
    Partial Private Sub OnPROPIEDAD_9Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_9Changed()
    End Sub

    ''' <summary>
    ''' The last of the ten numbered properties. DataMember sits on the property rather than the
    ''' field, so data-contract deserialization assigns through this setter and raises the same
    ''' hooks and reports.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PROPIEDAD_10() As String
        Get
            Return Me._PROPIEDAD_10
        End Get
        Set(ByVal value As String)
            Me.OnPROPIEDAD_10Changing(value)
            Me.ReportPropertyChanging("PROPIEDAD_10")
            Me._PROPIEDAD_10 = StructuralObject.SetValidValue(value, True, "PROPIEDAD_10")
            Me.ReportPropertyChanged("PROPIEDAD_10")
            Me.OnPROPIEDAD_10Changed()
        End Set
    End Property
    ''' <summary>
    ''' Like every backing field here, it carries no attributes of its own. Serialization and the
    ''' model see only the public property above.
    ''' </summary>
    Private _PROPIEDAD_10 As String
    Partial Private Sub OnPROPIEDAD_10Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnPROPIEDAD_10Changed()
    End Sub

End Class
