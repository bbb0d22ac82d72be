' Holds the editable values of the relationship configuration form and converts them to and from a
' DataFormItem field bag. Loading goes through SetValues, reached from the constructors or the
' SetValuesFromDataFormItem override, which assigns each property only when its named field is
' found. Saving goes through ToDataFormItem and BuildDataFormItemForSave, which write every
' property back under the same names. GENDERCODEVALUES, with the codes class, maps the stored
' gender number to Any, Male or Female, and DataFormInstanceID ties the data to the spec ID of
' RelationshipConfigurationEditForm.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Microsoft.VisualBasic.CompilerServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.RelationshipConfiguration
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' RELATIONSHIP is a plain String and the flags are nullable, so each of them can be
        ''' absent. GENDERCODE is a non-nullable enum and starts at Any (0).
        ''' </summary>
        Private _RELATIONSHIP As System.String
        Private _GENDERCODE As GENDERCODEVALUES
        ''' <summary>
        ''' Each flag stays Nothing until it is loaded or set, and a flag with no value boxes to
        ''' Nothing when saved.
        ''' </summary>
        Private _APPLIESTOINDIVIDUALS As Nullable(Of Boolean)
        Private _APPLIESTOORGANIZATIONS As Nullable(Of Boolean)
        Private _APPLIESTOGROUPS As Nullable(Of Boolean)
        Private _APPLIESTOSTUDENTS As Nullable(Of Boolean)
        Private _RELATESTOINDIVIDUALS As Nullable(Of Boolean)
        Private _RELATESTOORGANIZATIONS As Nullable(Of Boolean)
        Private _RELATESTOGROUPS As Nullable(Of Boolean)
        Private _RELATESTOSTUDENTS As Nullable(Of Boolean)
        Private _ISEMPLOYEERELATIONSHIP As Nullable(Of Boolean)
        Private _ISPEERRELATIONSHIPTYPE As Nullable(Of Boolean)

        Public Sub New()

            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' request supplies the record ID and must not be Nothing. A missing reply, or a reply
        ''' without an item, leaves every property at its default.
        ''' </summary>
        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)

            MyBase.New(request.RecordID)
            If Not ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then Me.SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' A Nothing item is ignored, leaving all properties at their defaults.
        ''' </summary>
        Public Sub New(dfi As DataFormItem)

            If Not (dfi Is Nothing) Then Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Hands the item XML to the base class's string overload of SetValuesFromDataFormItem.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)

            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property RELATIONSHIP As System.String
            Get
                Return _RELATIONSHIP
            End Get
            Set(value As System.String)
                _RELATIONSHIP = value
            End Set
        End Property

        ''' <summary>
        ''' These numbers match the byte stored in the GENDERCODE field and the indexes of
        ''' GENDERCODEVALUES_GetList. Any = 0 is also the value of an unloaded instance.
        ''' </summary>
        Public Enum GENDERCODEVALUES As Integer
            [Any] = 0
            Male = 1
            Female = 2
        End Enum

        Public Property GENDERCODE As GENDERCODEVALUES
            Get
                Return _GENDERCODE
            End Get
            Set(value As GENDERCODEVALUES)
                _GENDERCODE = value
            End Set
        End Property

        Public Property APPLIESTOINDIVIDUALS As Nullable(Of Boolean)
            Get
                Return _APPLIESTOINDIVIDUALS
            End Get
            Set(value As Nullable(Of Boolean))
                _APPLIESTOINDIVIDUALS = value
            End Set
        End Property

        Public Property APPLIESTOORGANIZATIONS As Nullable(Of Boolean)
            Get
                Return _APPLIESTOORGANIZATIONS
            End Get
            Set(value As Nullable(Of Boolean))
                _APPLIESTOORGANIZATIONS = value
            End Set
        End Property

        Public Property APPLIESTOGROUPS As Nullable(Of Boolean)
            Get
                Return _APPLIESTOGROUPS
            End Get
            Set(value As Nullable(Of Boolean))
                _APPLIESTOGROUPS = value
            End Set
        End Property

        Public Property APPLIESTOSTUDENTS As Nullable(Of Boolean)
            Get
                Return _APPLIESTOSTUDENTS
            End Get
            Set(value As Nullable(Of Boolean))
                _APPLIESTOSTUDENTS = value
            End Set
        End Property

        Public Property RELATESTOINDIVIDUALS As Nullable(Of Boolean)
            Get
                Return _RELATESTOINDIVIDUALS
            End Get
            Set(value As Nullable(Of Boolean))
                _RELATESTOINDIVIDUALS = value
            End Set
        End Property

        Public Property RELATESTOORGANIZATIONS As Nullable(Of Boolean)
            Get
                Return _RELATESTOORGANIZATIONS
            End Get
            Set(value As Nullable(Of Boolean))
                _RELATESTOORGANIZATIONS = value
            End Set
        End Property

        Public Property RELATESTOGROUPS As Nullable(Of Boolean)
            Get
                Return _RELATESTOGROUPS
            End Get
            Set(value As Nullable(Of Boolean))
                _RELATESTOGROUPS = value
            End Set
        End Property

        Public Property RELATESTOSTUDENTS As Nullable(Of Boolean)
            Get
                Return _RELATESTOSTUDENTS
            End Get
            Set(value As Nullable(Of Boolean))
                _RELATESTOSTUDENTS = value
            End Set
        End Property

        Public Property ISEMPLOYEERELATIONSHIP As Nullable(Of Boolean)
            Get
                Return _ISEMPLOYEERELATIONSHIP
            End Get
            Set(value As Nullable(Of Boolean))
                _ISEMPLOYEERELATIONSHIP = value
            End Set
        End Property

        Public Property ISPEERRELATIONSHIPTYPE As Nullable(Of Boolean)
            Get
                Return _ISPEERRELATIONSHIPTYPE
            End Get
            Set(value As Nullable(Of Boolean))
                _ISPEERRELATIONSHIPTYPE = value
            End Set
        End Property

        ''' <summary>
        ''' Reports the spec ID of RelationshipConfigurationEditForm, the same ID its load requests
        ''' are built with.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return RelationshipConfigurationEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem

            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Copies fields from dfi by name, and dfi must not be Nothing. Only fields the lookup
        ''' finds are assigned, so anything missing from dfi keeps its current value rather than
        ''' being reset.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)

            Dim dataFormFieldType As Byte
            Dim dataFormFieldValue As DataFormFieldValue
            Dim dataFormItemListValue As Object
            Dim dataFormFieldBooleanValue As Boolean
            Dim dataFormFieldStringValue As System.String

            dataFormItemListValue = Nothing
            dataFormFieldValue = Nothing
            dataFormFieldStringValue = Nothing
            dataFormFieldStringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIP", dataFormFieldStringValue) Then
                Me.RELATIONSHIP = dataFormFieldStringValue
            End If
            ' The gender code is read as a Byte and cast to the enum; for example, a stored 2
            ' becomes Female. The cast does not check range, so a byte outside 0 to 2 gives an
            ' enum value that GENDERCODEVALUES_GetDescription turns into an empty string.
            dataFormFieldType = CByte(0)
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", dataFormFieldType) Then
                Me.GENDERCODE = CType(dataFormFieldType, RelationshipConfigurationEditFormData.GENDERCODEVALUES)
            End If
            ' Each Boolean lookup starts from False. A found False is stored as False, which
            ' differs from an absent field, which leaves the property Nothing on a new instance.
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOINDIVIDUALS", dataFormFieldBooleanValue) Then
                Me.APPLIESTOINDIVIDUALS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOORGANIZATIONS", dataFormFieldBooleanValue) Then
                Me.APPLIESTOORGANIZATIONS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOGROUPS", dataFormFieldBooleanValue) Then
                Me.APPLIESTOGROUPS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOSTUDENTS", dataFormFieldBooleanValue) Then
                Me.APPLIESTOSTUDENTS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("RELATESTOINDIVIDUALS", dataFormFieldBooleanValue) Then
                Me.RELATESTOINDIVIDUALS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("RELATESTOORGANIZATIONS", dataFormFieldBooleanValue) Then
                Me.RELATESTOORGANIZATIONS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("RELATESTOGROUPS", dataFormFieldBooleanValue) Then
                Me.RELATESTOGROUPS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("RELATESTOSTUDENTS", dataFormFieldBooleanValue) Then
                Me.RELATESTOSTUDENTS = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("ISEMPLOYEERELATIONSHIP", dataFormFieldBooleanValue) Then
                Me.ISEMPLOYEERELATIONSHIP = dataFormFieldBooleanValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("ISPEERRELATIONSHIPTYPE", dataFormFieldBooleanValue) Then
                Me.ISPEERRELATIONSHIPTYPE = dataFormFieldBooleanValue
            End If
        End Sub

        '''<summary>Build complete DataFormItem for use in data form save.</summary>
        Private Function BuildDataFormItemForSave() As DataFormItem

            Dim dfi As New DataFormItem
            Dim value As Object

            ' Properties are written in the order SetValues reads them, under the same field
            ' names. Keep both in step when a field is added.
            value = Nothing
            value = Me.RELATIONSHIP
            dfi.SetValueIfNotNull("RELATIONSHIP", value)
            ' GENDERCODE boxes to an enum value and is never passed as Nothing, so an instance
            ' that was never loaded sends Any (0).
            value = Me.GENDERCODE
            dfi.SetValueIfNotNull("GENDERCODE", value)
            ' An unset flag boxes to Nothing here, so SetValueIfNotNull receives Nothing for it
            ' instead of False.
            value = Me.APPLIESTOINDIVIDUALS
            dfi.SetValueIfNotNull("APPLIESTOINDIVIDUALS", value)
            value = Me.APPLIESTOORGANIZATIONS
            dfi.SetValueIfNotNull("APPLIESTOORGANIZATIONS", value)
            value = Me.APPLIESTOGROUPS
            dfi.SetValueIfNotNull("APPLIESTOGROUPS", value)
            value = Me.APPLIESTOSTUDENTS
            dfi.SetValueIfNotNull("APPLIESTOSTUDENTS", value)
            value = Me.RELATESTOINDIVIDUALS
            dfi.SetValueIfNotNull("RELATESTOINDIVIDUALS", value)
            value = Me.RELATESTOORGANIZATIONS
            dfi.SetValueIfNotNull("RELATESTOORGANIZATIONS", value)
            value = Me.RELATESTOGROUPS
            dfi.SetValueIfNotNull("RELATESTOGROUPS", value)
            value = Me.RELATESTOSTUDENTS
            dfi.SetValueIfNotNull("RELATESTOSTUDENTS", value)
            value = Me.ISEMPLOYEERELATIONSHIP
            dfi.SetValueIfNotNull("ISEMPLOYEERELATIONSHIP", value)
            value = Me.ISPEERRELATIONSHIPTYPE
            dfi.SetValueIfNotNull("ISPEERRELATIONSHIPTYPE", value)
            Return dfi
        End Function

        ''' <summary>
        ''' This is the base class's entry point for loading from an item, and it uses the same
        ''' SetValues as the constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)

            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
