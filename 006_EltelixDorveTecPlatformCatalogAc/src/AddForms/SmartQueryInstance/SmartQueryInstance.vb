' Defines workflow activities for the smart query instance add data form, all built around one
' shared SmartQueryInstanceAddDataFormData object. The Load activity fetches initial form data
' from the web API client, and the Assign Values activity copies bound workflow arguments onto an
' existing form data object. The Save activity supplies only catalog metadata. The combined
' activity both loads and assigns. Assignment writes only arguments that have an expression, so
' loaded values survive wherever no argument is bound.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartQueryInstance

Namespace AddForms.SmartQueryInstance

''' <summary>
''' The toolbox attribute supplies the image resource and the label shown in the workflow designer
''' toolbox, and Designer links the activity to its load designer.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SmartQueryInstanceAddDataForm (Load)")> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0"),  _
 Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class SmartQueryInstanceAddDataFormLoad
	Inherits AddFormLoad(Of SmartQueryInstanceAddDataFormData)

    ''' <summary>
    ''' The four catalog properties return the same strings in the Load, combined and Save classes,
    ''' so all three describe the same form spec; change them together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Instance Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for adding a new smart query instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Query Instance"
        End Get
    End Property

    ''' <summary>
    ''' Names the record type of the context record, alongside CatalogSpecRecordType, which names
    ''' the record being added.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Smart Query Definition"
        End Get
    End Property

    ''' <summary>
    ''' Returns whatever LoadData produces for the given provider and context record id, with no
    ''' checks or defaults added here; any exception it raises passes to the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SmartQueryInstanceAddDataFormData
	
		Dim FormData As SmartQueryInstanceAddDataFormData = Nothing
		
        ' The Global prefix makes the name resolve to the web API client class, not to the
        ' activity class of the same name declared in this namespace.
        FormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartQueryInstance.SmartQueryInstanceAddDataForm.LoadData(provider, contextRecordId)

		Return FormData
	End Function
	
End Class

''' <summary>
''' Holds one InArgument per form field and applies them to form data that is already in the
''' workflow.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartQueryInstanceAddDataForm (Assign Values)")> _
Public NotInheritable Class SmartQueryInstanceAddDataFormAssignValues
	Inherits FormDataAssignValues(Of SmartQueryInstanceAddDataFormData)	
	
    ''' <summary>
    ''' Each argument matches the form data field of the same name and type; nullable types let a
    ''' bound expression set a field to Nothing on purpose.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property QUERYCATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property FOLDERID As InArgument(Of System.Nullable(Of Guid))
    Public Property ISFAVORITE As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISMOBILE As InArgument(Of System.Nullable(Of Boolean))
    Public Property ALLOWEDITALL As InArgument(Of System.Nullable(Of Boolean))
    Public Property CREATESELECTION As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' The enum-typed arguments are not nullable, so once bound they always write a member value
    ''' and can never clear the field.
    ''' </summary>
    Public Property SELECTION_TYPE As InArgument(Of SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES)
    Public Property SHOWINDESIGNER As InArgument(Of System.Nullable(Of Boolean))
    Public Property SMARTQUERYDATAFORMITEM As InArgument(Of String)
    Public Property SECURITYLEVEL As InArgument(Of SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES)
    Public Property SITEID As InArgument(Of System.Nullable(Of Guid))

	''' <summary>
	''' Each field is changed only when its argument has an expression. For example, binding only
	''' NAME and SITEID changes two of the thirteen fields and leaves the other eleven as they were.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As SmartQueryInstanceAddDataFormData)

        ' Checking Expression separates an unbound argument from one bound to an expression that
        ' yields Nothing; only the bound case overwrites the field.
        If (NAME.Expression IsNot Nothing) Then
            fd.NAME = NAME.Get(context)
        End If

        If (DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

        If (QUERYCATEGORYCODEID.Expression IsNot Nothing) Then
            fd.QUERYCATEGORYCODEID = QUERYCATEGORYCODEID.Get(context)
        End If

        If (FOLDERID.Expression IsNot Nothing) Then
            fd.FOLDERID = FOLDERID.Get(context)
        End If

        If (ISFAVORITE.Expression IsNot Nothing) Then
            fd.ISFAVORITE = ISFAVORITE.Get(context)
        End If

        If (ISMOBILE.Expression IsNot Nothing) Then
            fd.ISMOBILE = ISMOBILE.Get(context)
        End If

        If (ALLOWEDITALL.Expression IsNot Nothing) Then
            fd.ALLOWEDITALL = ALLOWEDITALL.Get(context)
        End If

        If (CREATESELECTION.Expression IsNot Nothing) Then
            fd.CREATESELECTION = CREATESELECTION.Get(context)
        End If

        ' Both enum fields follow the same expression guard, so an unbound SELECTION_TYPE or
        ' SECURITYLEVEL keeps its loaded value.
        If (SELECTION_TYPE.Expression IsNot Nothing) Then
            fd.SELECTION_TYPE = SELECTION_TYPE.Get(context)
        End If

        If (SHOWINDESIGNER.Expression IsNot Nothing) Then
            fd.SHOWINDESIGNER = SHOWINDESIGNER.Get(context)
        End If

        If (SMARTQUERYDATAFORMITEM.Expression IsNot Nothing) Then
            fd.SMARTQUERYDATAFORMITEM = SMARTQUERYDATAFORMITEM.Get(context)
        End If

        If (SECURITYLEVEL.Expression IsNot Nothing) Then
            fd.SECURITYLEVEL = SECURITYLEVEL.Get(context)
        End If

        ' The field order has no effect on the result, since each assignment touches a separate
        ' field and reads only its own argument.
        If (SITEID.Expression IsNot Nothing) Then
            fd.SITEID = SITEID.Get(context)
        End If


    End Sub
End Class

''' <summary>
''' Puts loading and assigning in one activity, with the same thirteen arguments and the same load
''' call as the two separate activities.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartQueryInstanceAddDataForm"),  _
 Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class SmartQueryInstanceAddDataForm 
	Inherits AddForm(Of SmartQueryInstanceAddDataFormData)


    ''' <summary>
    ''' These arguments repeat those of SmartQueryInstanceAddDataFormAssignValues exactly; keep the
    ''' two lists and their assignment blocks in step when a field is added or renamed.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property QUERYCATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property FOLDERID As InArgument(Of System.Nullable(Of Guid))
    Public Property ISFAVORITE As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISMOBILE As InArgument(Of System.Nullable(Of Boolean))
    Public Property ALLOWEDITALL As InArgument(Of System.Nullable(Of Boolean))
    Public Property CREATESELECTION As InArgument(Of System.Nullable(Of Boolean))
    Public Property SELECTION_TYPE As InArgument(Of SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES)
    Public Property SHOWINDESIGNER As InArgument(Of System.Nullable(Of Boolean))
    Public Property SMARTQUERYDATAFORMITEM As InArgument(Of String)
    Public Property SECURITYLEVEL As InArgument(Of SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES)
    Public Property SITEID As InArgument(Of System.Nullable(Of Guid))


	''' <summary>
	''' Uses the same guarded copy as the Assign Values activity: only arguments with an expression
	''' overwrite fields, so fields left unbound keep their loaded values.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As SmartQueryInstanceAddDataFormData)

        If (NAME.Expression IsNot Nothing) Then
            fd.NAME = NAME.Get(context)
        End If

        If (DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

        If (QUERYCATEGORYCODEID.Expression IsNot Nothing) Then
            fd.QUERYCATEGORYCODEID = QUERYCATEGORYCODEID.Get(context)
        End If

        If (FOLDERID.Expression IsNot Nothing) Then
            fd.FOLDERID = FOLDERID.Get(context)
        End If

        If (ISFAVORITE.Expression IsNot Nothing) Then
            fd.ISFAVORITE = ISFAVORITE.Get(context)
        End If

        If (ISMOBILE.Expression IsNot Nothing) Then
            fd.ISMOBILE = ISMOBILE.Get(context)
        End If

        If (ALLOWEDITALL.Expression IsNot Nothing) Then
            fd.ALLOWEDITALL = ALLOWEDITALL.Get(context)
        End If

        If (CREATESELECTION.Expression IsNot Nothing) Then
            fd.CREATESELECTION = CREATESELECTION.Get(context)
        End If

        If (SELECTION_TYPE.Expression IsNot Nothing) Then
            fd.SELECTION_TYPE = SELECTION_TYPE.Get(context)
        End If

        If (SHOWINDESIGNER.Expression IsNot Nothing) Then
            fd.SHOWINDESIGNER = SHOWINDESIGNER.Get(context)
        End If

        If (SMARTQUERYDATAFORMITEM.Expression IsNot Nothing) Then
            fd.SMARTQUERYDATAFORMITEM = SMARTQUERYDATAFORMITEM.Get(context)
        End If

        If (SECURITYLEVEL.Expression IsNot Nothing) Then
            fd.SECURITYLEVEL = SECURITYLEVEL.Get(context)
        End If

        If (SITEID.Expression IsNot Nothing) Then
            fd.SITEID = SITEID.Get(context)
        End If


    End Sub

	''' <summary>
	''' Same load path as SmartQueryInstanceAddDataFormLoad: the client returns the form data, and
	''' it passes through unchanged.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SmartQueryInstanceAddDataFormData
	
		Dim FormData As SmartQueryInstanceAddDataFormData = Nothing
		
        ' The fully qualified Global name is needed here even more than in the Load class, because
        ' the enclosing class has exactly this simple name.
        FormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartQueryInstance.SmartQueryInstanceAddDataForm.LoadData(provider, contextRecordId)

		Return FormData
	End Function

    ''' <summary>
    ''' Duplicates the catalog name from the Load and Save classes; a mismatch would make this
    ''' activity name a different spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Instance Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for adding a new smart query instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Query Instance"
        End Get
    End Property

    ''' <summary>
    ''' Same context record type as the other two classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Smart Query Definition"
        End Get
    End Property

End Class

''' <summary>
''' Carries no arguments or logic of its own; its behaviour comes from the base AddFormSave, given
''' the form data type and the catalog strings below.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartQueryInstanceAddDataForm (Save)"),  _
 GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
 Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class SmartQueryInstanceAddDataFormSave
    Inherits AddFormSave(Of SmartQueryInstanceAddDataFormData)

    ''' <summary>
    ''' Must stay identical to the catalog name in the Load and combined classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Instance Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for adding a new smart query instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Query Instance"
        End Get
    End Property

    ''' <summary>
    ''' Closes the set of catalog strings that match across all three classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Smart Query Definition"
        End Get
    End Property
End Class

End Namespace
