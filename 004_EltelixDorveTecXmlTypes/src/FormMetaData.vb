' Root XML document for a form's metadata: form and UI field lists, UI components, field groups,
' tabs and UI actions, serialized through the shared Common helpers. CreateFromXML either only
' deserializes, or deserializes against a schema set built once for the type and then runs
' Validate. Validate checks cross-references the schema cannot express: credit card and currency
' field links, collection and HTML field rules, ID clashes between FormFields, UIFields,
' FieldGroups and Tabs, and the fields that UI actions link to. Each failed check throws a plain
' Exception whose message names the IDs involved, and ID lookups compare case-insensitively
' throughout.
#Region "Using directives"
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports SD = System.Data

#End Region

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_commontypes", IsNullable:=False)> _
Public NotInheritable Class FormMetaData

#Region "Private region"

    ''' <summary>
    ''' Because this field is Shared ReadOnly, the schema set is built once in the type initializer
    ''' and reused by every validating CreateFromXML call; an exception inside CreateSchemaSet would
    ''' surface as a TypeInitializationException on first use of FormMetaData.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("CommonTypes.xsd", "microsoft.wsdl.types.xsd")

#End Region

#Region "Fields"

    ''' <summary>
    ''' FormFields and UIFields hold the same FormField type, and Validate throws if any ID appears
    ''' in both.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public FormFields() As FormField

    Public FormUIComponent As FormUIComponent

    Public WebUIComponent As WebUIComponent

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public FieldGroups() As FieldGroup

    <System.Xml.Serialization.XmlArrayItemAttribute("Tab", IsNullable:=False)> _
    Public Tabs() As UITab

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public UIFields() As FormField

    <System.Xml.Serialization.XmlArrayItemAttribute("UIAction", IsNullable:=False)> _
    Public UIActions() As UIActionDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public FixedDialog As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public HideBackgroundPanel As Boolean

#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()
        Me.FixedDialog = False
        Me.HideBackgroundPanel = False
    End Sub
#End Region

#Region "Public Masked Methods"
    ''' <summary>
    ''' Goes through Common.ObjectToXML, so the DefaultValue attributes on the fields decide which
    ''' attributes are left out of the output.
    ''' </summary>
    Public Function ToXML() As String
        Return Common.ObjectToXML(Me)
    End Function

    ''' <summary>
    ''' This overload passes False, so neither schema nor cross-reference validation runs.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String) As FormMetaData
        Return CreateFromXML(xml, False)
    End Function

    ''' <summary>
    ''' With bValidate False the XML is only deserialized. With True it is read against the shared
    ''' schema set and then passed to Validate, which throws on the first broken rule, so a failing
    ''' document never returns an instance.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As FormMetaData
        If (Not bValidate) Then
            Return Common.CreateFromXML(Of FormMetaData)(xml)
        Else
            Dim _self As FormMetaData = Common.CreateFromXML(Of FormMetaData)(xml, _schemaSet)
            Validate(_self)
            Return _self
        End If
    End Function
#End Region

#Region "Validation Methods"

    ''' <summary>
    ''' Recurses into nested collection fields inside the loop, before this collection's own ID
    ''' check, so a broken inner collection is reported first. foundIDField becomes True when any
    ''' direct child's FieldID equals IDField, ignoring case.
    ''' </summary>
    Private Shared Sub ValidateCollectionFieldDescriptor(ByVal [field] As FormField)
        Dim collectionFieldDescriptor As CollectionFieldDescriptor = CType([field].Item, CollectionFieldDescriptor)
        Dim foundIDField As Boolean = False

        For Each _nestedField As FormField In collectionFieldDescriptor.Fields
            If _nestedField.IsCollectionField Then
                ValidateCollectionFieldDescriptor(_nestedField)
            End If
            If String.Equals(_nestedField.FieldID, collectionFieldDescriptor.IDField, StringComparison.OrdinalIgnoreCase) Then
                foundIDField = True
            End If
        Next

        ' Len returns 0 for Nothing as well as for an empty string, so a missing IDField skips the
        ' check. Example: IDField "Id" with children "ID" and "Name" passes because of the
        ' case-insensitive match.
        If (Len(collectionFieldDescriptor.IDField) > 0 AndAlso Not foundIDField) Then
            Dim msg As String = String.Format("The collection field '{0}' referenced '{1}' as an ID field but that field does not exist in the collection.", [field].FieldID, collectionFieldDescriptor.IDField)
            Throw New Exception(msg)
        End If

        ' UIActions may appear only when the view mode is Repeater; any other mode with UIActions
        ' present throws.
        If (collectionFieldDescriptor.ViewMode <> CollectionFieldViewMode.Repeater And collectionFieldDescriptor.UIActions IsNot Nothing) Then
            Throw New Exception(String.Format("The collection field '{0}' cannot specify UIActions unless viewMode is set to 'repeater'.", [field].FieldID))
        End If
    End Sub

    ''' <summary>
    ''' Power paste requires the Advanced editor; every other combination of paste type and editor
    ''' passes.
    ''' </summary>
    Private Shared Sub ValidateHtmlFieldDescriptor(ByVal [field] As FormField)
        Dim htmlDescriptor As FormFieldHtmlDescriptor = [field].HtmlDescriptor
        If (htmlDescriptor.PasteType = HtmlFieldPasteType.Power And htmlDescriptor.EditorType <> HtmlEditorType.Advanced) Then
            Throw New Exception(String.Format("The html field '{0}' cannot specify PasteType 'Power' when the Editor is not set to 'Advanced'.", [field].FieldID))
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: custom component ID, per-field rules over FormFields, overlap
    ''' between FormFields and UIFields, FieldGroups, Tabs, then UIActions. The first failure throws
    ''' and later checks do not run. A Nothing argument returns without error.
    ''' </summary>
    Public Shared Sub Validate(ByVal md As FormMetaData)
        If (md Is Nothing) Then Return

        If (md.FormUIComponent IsNot Nothing AndAlso
            md.FormUIComponent.FormUIComponentType = FormUIComponentType.CustomComponent AndAlso
            md.FormUIComponent.CustomComponentID Is Nothing) Then
            Throw New Exception("The CustomComponentID element must be specified if the FormUIComponentType attribute is CustomComponent")
        End If

        ' Only FormFields go through these per-field checks; UIFields are used later only for ID
        ' clash and reference lookups.
        If (md.FormFields IsNot Nothing) Then
            For Each ff As FormField In md.FormFields
                ff.Validate()

                If (ff.IsCreditCardField) Then
                    ' Each credit card sub-field ID, when set, must name a FormField of the stated
                    ' type; for example, an ExpirationDateFieldID pointing at a Date field throws
                    ' because FuzzyDate is required. References are resolved only against
                    ' FormFields.
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.CardHolderFieldID, FormFieldDataType.String, md.FormFields)
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.CardNumberFieldID, FormFieldDataType.String, md.FormFields)
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.ExpirationDateFieldID, FormFieldDataType.FuzzyDate, md.FormFields)
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.ValidFromFieldID, FormFieldDataType.FuzzyDate, md.FormFields)
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.IssueNumberFieldID, FormFieldDataType.String, md.FormFields)
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.CardTypeFieldID, FormFieldDataType.Guid, md.FormFields)
                    ValidateReferencedField(ff.FieldID, ff.CreditCardDescriptor.IsTransientFieldID, FormFieldDataType.Boolean, md.FormFields)
                End If
                If (ff.CurrencyField IsNot Nothing) Then
                    If (ff.CurrencyField IsNot Nothing) Then
                        ValidateReferencedField(ff.FieldID, ff.CurrencyField.CurrencyFieldID, FormFieldDataType.Guid, md.FormFields)
                    End If
                End If

                If (ff.IsCollectionField) Then
                    ValidateCollectionFieldDescriptor(ff)
                End If

                If (ff.IsHtmlField) Then
                    ValidateHtmlFieldDescriptor(ff)
                End If
            Next
        End If

        ' Compares every UIField with every FormField, ignoring case; if either array is Nothing
        ' there is nothing to compare.
        If (md.FormFields IsNot Nothing AndAlso md.UIFields IsNot Nothing) Then
            For Each ff As FormField In md.UIFields
                Dim id As String = ff.FieldID
                For Each f As FormField In md.FormFields
                    If String.Equals(f.FieldID, id, StringComparison.OrdinalIgnoreCase) Then
                        Throw New Exception(String.Format("The field {0} cannot be specified in both the FormFields and UIFields elements", id))
                    End If
                Next
            Next
        End If

        'FieldGroups cannot exist with FormFields or UIFields...
        If (md.FieldGroups IsNot Nothing) Then
            For Each fg As FieldGroup In md.FieldGroups
                ' Both this clash test and the membership test below use the case-insensitive
                ' lookups defined later in this class.
                If (md.GetFormFieldByID(fg.ID) IsNot Nothing OrElse
                    md.GetUIFieldByID(fg.ID) IsNot Nothing) Then
                    Throw New Exception(String.Format("FieldGroup {0} is using an ID that has already been defined in the FormFields or UIFields elements", fg.ID))
                End If

                If (fg.Fields IsNot Nothing) Then
                    ' A group member must be a FormField or a UIField; the ID of another
                    ' FieldGroup or of a tab does not count.
                    For Each fid As String In fg.Fields
                        If (md.GetFormFieldByID(fid) Is Nothing AndAlso
                            md.GetUIFieldByID(fid) Is Nothing) Then
                            Throw New Exception(String.Format("FieldGroup {0} includes field {1} but it is not currently defined in the FormFields or UIFields elements", fg.ID, fid))
                        End If
                    Next
                End If
            Next
        End If

        'Tabs. Same logic as FieldGroups.
        If (md.Tabs IsNot Nothing) Then
            ' Tab IDs are only checked for clashes with field and group IDs here.
            For Each t As UITab In md.Tabs
                If (md.GetFormFieldByID(t.ID) IsNot Nothing OrElse
                    md.GetUIFieldByID(t.ID) IsNot Nothing OrElse
                    md.GetFieldGroupByID(t.ID) IsNot Nothing) Then
                    Throw New Exception(String.Format("Tab {0} is using an ID that has already been defined in the FormFields, UIFields, or FieldGroups elements", t.ID))
                End If
            Next
        End If

        If Not (md.UIActions Is Nothing) Then
            Dim uiAction As UIActionDescriptor
            ' Each action first validates itself, then its linked field is resolved against this
            ' metadata.
            For Each uiAction In md.UIActions
                uiAction.Validate()
                ValidateUIActionLinkedField(uiAction, md)
            Next
        End If
    End Sub

    ''' <summary>
    ''' An empty or Nothing referenced ID means the link is optional and passes. Otherwise the first
    ''' case-insensitive ID match decides: a matching type returns, any other type throws, and no
    ''' match throws the does-not-exist error. Example: a CardTypeFieldID naming a String field
    ''' throws with "must be a 'Guid'".
    ''' </summary>
    Private Shared Sub ValidateReferencedField(ByVal parentFieldID As String, ByVal referencedFieldID As String, ByVal requiredType As FormFieldDataType, ByVal fieldList As FormField())
        If (Len(referencedFieldID) = 0) Then
            Return
        End If

        ' fieldList is not checked for Nothing here; Validate calls this only after confirming
        ' FormFields is not Nothing.
        For Each field As FormField In fieldList
            If String.Equals(referencedFieldID, field.FieldID, StringComparison.OrdinalIgnoreCase) Then
                If (field.DataType = requiredType) Then
                    Return
                Else
                    Throw New Exception(String.Format("The field '{0}' referenced by '{1}' must be a '{2}'.", referencedFieldID, parentFieldID, requiredType))
                End If
            End If
        Next

        Throw New Exception(String.Format("The field '{0}' referenced by '{1}' does not exist as a form field.", referencedFieldID, parentFieldID))
    End Sub

    ''' <summary>
    ''' Only the five listed action kinds supply a linked field; any other kind leaves linkedFieldID
    ''' empty and the method returns without checks. The edit-query and edit-export-definition kinds
    ''' also require the linked field to be a Guid.
    ''' </summary>
    Private Shared Sub ValidateUIActionLinkedField(ByVal action As UIActionDescriptor, ByVal metaData As FormMetaData)
        Dim linkedFieldID As String = String.Empty
        Dim requiresGuidLinkedField As Boolean
        Select Case action.DescriptorType
            Case UIActionDescriptor.UIActionDescriptorType.ShowAddForm : linkedFieldID = action.ShowAddFormDescriptor.LinkedFieldId
            Case UIActionDescriptor.UIActionDescriptorType.ShowDataForm : linkedFieldID = action.ShowDataFormDescriptor.LinkedFieldId
            Case UIActionDescriptor.UIActionDescriptorType.ShowSearchForm : linkedFieldID = action.ShowSearchFormDescriptor.LinkedFieldId
            Case UIActionDescriptor.UIActionDescriptorType.ShowEditQueryForm
                Dim querySearchDescriptor As ShowEditQueryFormUIActionDescriptor = action.ShowEditQueryFormDescriptor
                linkedFieldID = querySearchDescriptor.LinkedFieldId
                requiresGuidLinkedField = True

                ' A linked edit-query action needs either a QueryType other than None or a link
                ' marked as a selection; with neither, it throws.
                If (Len(linkedFieldID) > 0 AndAlso
                    querySearchDescriptor.QueryType = ActionQueryType.None AndAlso
                    Not querySearchDescriptor.LinkedFieldIsSelection) Then
                    Throw New Exception(String.Format("UIAction {0} is linked to another field that is not defined as a selection field and the QueryType has not been specified or is set to 'None'.  The QueryType attribute must be specified in this case or the action will fail when invoked.", action.ActionID, linkedFieldID))
                End If
            Case UIActionDescriptor.UIActionDescriptorType.ShowEditExportDefinitionForm
                Dim editExportDefDescriptor As ShowEditExportDefinitionFormUIActionDescriptor = action.ShowEditExportDefinitionFormDescriptor
                linkedFieldID = editExportDefDescriptor.LinkedFieldId
                requiresGuidLinkedField = True
        End Select

        ' FormFields are searched before UIFields; Validate has already rejected IDs that appear
        ' in both. Boolean, Binary and XML fields are rejected for every action kind, whether or
        ' not a Guid is required.
        If (Len(linkedFieldID) > 0) Then
            Dim ff As FormField = metaData.GetFormFieldByID(linkedFieldID)
            If (ff Is Nothing) Then ff = metaData.GetUIFieldByID(linkedFieldID)
            If (ff Is Nothing) Then
                Throw New Exception(String.Format("UIAction {0} includes a reference to field {1} as a LinkedFieldId but it is not currently defined in the FormFields or UIFields elements.", action.ActionID, linkedFieldID))
            End If
            If (requiresGuidLinkedField AndAlso ff.DataType <> FormFieldDataType.Guid) Then
                Throw New Exception(String.Format("UIAction {0} includes a reference to field {1} as a LinkedFieldId.  This type of action can only be linked to a guid field but the linked field is a '{2}'.", action.ActionID, linkedFieldID, ff.DataType.ToString))
            End If
            If (ff.DataType = FormFieldDataType.Boolean) OrElse (ff.DataType = XmlTypes.FormFieldDataType.Binary) OrElse (ff.DataType = XmlTypes.FormFieldDataType.XML) Then
                Throw New Exception(String.Format("UIAction {0} includes a reference to field {1} as a LinkedFieldId.  Action can not be linked to a field of type '{2}'.", action.ActionID, linkedFieldID, ff.DataType.ToString))
            End If
        End If
    End Sub

#End Region

#Region "Public Static Methods"
    ''' <summary>
    ''' Gives the SQL Server type used for each form data type. Email address, web address, fuzzy
    ''' date, hour-minute and month-day are stored as NVarChar, Year shares SmallInt with SmallInt,
    ''' and any value not listed also falls back to NVarChar.
    ''' </summary>
    Public Shared Function SQLTypeFromFormFieldDataType(ByVal dataType As FormFieldDataType) As SD.SqlDbType
        Select Case dataType
            Case FormFieldDataType.String
                Return SD.SqlDbType.NVarChar
            Case FormFieldDataType.Boolean
                Return SD.SqlDbType.Bit
            Case FormFieldDataType.Binary
                Return SD.SqlDbType.VarBinary
            Case FormFieldDataType.Date
                Return SD.SqlDbType.DateTime
            Case FormFieldDataType.Time
                Return SD.SqlDbType.Time
            Case FormFieldDataType.DateWithTimeOffset
                Return SD.SqlDbType.DateTimeOffset
            Case FormFieldDataType.Decimal
                Return SD.SqlDbType.Decimal
            Case FormFieldDataType.EmailAddress
                Return SD.SqlDbType.NVarChar
            Case FormFieldDataType.WebAddress
                Return SD.SqlDbType.NVarChar
            Case FormFieldDataType.FuzzyDate
                Return SD.SqlDbType.NVarChar
            Case FormFieldDataType.HourMinute
                Return SD.SqlDbType.NVarChar
            Case FormFieldDataType.Guid
                Return SD.SqlDbType.UniqueIdentifier
            Case FormFieldDataType.Integer
                Return SD.SqlDbType.Int
            Case FormFieldDataType.Long
                Return SD.SqlDbType.BigInt
            Case FormFieldDataType.Money
                Return SD.SqlDbType.Money
            Case FormFieldDataType.TinyInt
                Return SD.SqlDbType.TinyInt
            Case FormFieldDataType.MonthDay
                Return SD.SqlDbType.NVarChar
            Case FormFieldDataType.XML
                Return SD.SqlDbType.Xml
            Case FormFieldDataType.Year
                Return SD.SqlDbType.SmallInt
            Case FormFieldDataType.SmallInt
                Return SD.SqlDbType.SmallInt
            Case Else
                Return SD.SqlDbType.NVarChar
        End Select
    End Function
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Delegates to FormField.FindFormField, while the UI field and field group lookups below do
    ''' their own linear case-insensitive scans and return Nothing when the array is Nothing or no
    ''' ID matches.
    ''' </summary>
    Public Function GetFormFieldByID(ByVal fieldID As String) As FormField
        Return FormField.FindFormField(FormFields, fieldID)
    End Function

    Public Function GetUIFieldByID(ByVal fieldID As String) As FormField
        If (UIFields IsNot Nothing) Then
            For Each field As FormField In UIFields
                If String.Equals(field.FieldID, fieldID, StringComparison.OrdinalIgnoreCase) Then
                    Return field
                End If
            Next
        End If
        Return Nothing
    End Function

    Public Function GetFieldGroupByID(ByVal fieldID As String) As FieldGroup
        If (FieldGroups IsNot Nothing) Then
            For Each group As FieldGroup In FieldGroups
                If String.Equals(group.ID, fieldID, StringComparison.OrdinalIgnoreCase) Then
                    Return group
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' True when fieldID is named as the card number sub-field by some credit card field, compared
    ''' ignoring case; the referenced field itself need not be a credit card field.
    ''' </summary>
    Public Function IsCreditCardNumberField(ByVal fieldID As String) As Boolean
        If (FormFields Is Nothing) Then Return False
        For Each field As FormField In FormFields
            If (field.IsCreditCardField) AndAlso String.Equals(field.CreditCardDescriptor.CardNumberFieldID, fieldID, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next
        Return False
    End Function

#End Region
End Class
