' Exposes two import-process edit forms as workflow activities, each typed by its own form data
' class. Load activities take a record id and a web service provider and hand back the data
' fetched by the client library's matching LoadData method. The assign-values activity copies each
' bound workflow argument onto a form data object and leaves unbound fields as they were. The save
' activities add nothing but catalog metadata, so their saving behaviour comes entirely from
' EditFormSave. The combined ImportProcessEditForm activity overrides both the load and assign
' hooks, and the order in which they run is set by the EditForm base class.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess

Namespace EditForms.ImportProcess

''' <summary>
''' Only the three catalog properties are overridden here, so this activity's save behaviour is
''' exactly what EditFormSave(Of ImportProcessEditFormData) provides.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessEditForm (Save)"), _
 Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class ImportProcessEditFormSave
	Inherits EditFormSave(Of ImportProcessEditFormData)

	''' <summary>
	''' The Load and combined classes for this form return the same name, description and record
	''' type strings, so changing one without the others makes them disagree.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As [String]
		Get
            Return "Import Process Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As [String]
		Get
            Return "Edits an import business process."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As [String]
		Get
            Return "Import Process"
		End Get
	End Property

End Class


<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ImportProcessEditForm (Load)"), _
 Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class ImportProcessEditFormLoad
	Inherits EditFormLoad(Of ImportProcessEditFormData)

	''' <summary>
	''' The context argument is not used. The record is fetched through the given provider by
	''' recordId, and whatever LoadData returns, including Nothing, is passed back unchecked.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessEditFormData
		' The Global-qualified path is required: this namespace also declares an activity class
		' named ImportProcessEditForm, so the short name would resolve to that class instead of
		' the client class that has LoadData.
		Dim result As ImportProcessEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm.LoadData(provider, recordId)
		Return result
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As [String]
		Get
            Return "Import Process Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As [String]
		Get
            Return "Edits an import business process."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As [String]
		Get
            Return "Import Process"
		End Get
	End Property

End Class


<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportProcessEditForm (Assign Values)")> _
Public NotInheritable Class ImportProcessEditFormAssignValues
	Inherits FormDataAssignValues(Of ImportProcessEditFormData)


	''' <summary>
	''' Each property is an optional workflow input that maps to the form data field of the same
	''' name. Thirteen are declared, and AssignValuesToFormData handles every one of them.
	''' </summary>
	Public Property [NAME] As InArgument(Of [String])
	Public Property [DESCRIPTION] As InArgument(Of [String])
	Public Property [IMPORTFILECLIENT] As InArgument(Of [String])
	Public Property [IMPORTFILESERVER] As InArgument(Of [String])
	Public Property [ORIGINALFILENAME] As InArgument(Of [String])
	''' <summary>
	''' Because the argument's type is Nullable(Of Guid), a bound expression that evaluates to
	''' Nothing writes Nothing into BATCHTEMPLATEID, which clears it; leaving the argument unbound
	''' leaves the field alone.
	''' </summary>
	Public Property [BATCHTEMPLATEID] As InArgument(Of [System].Nullable(Of System.Guid))
	Public Property [DATEFORMAT] As InArgument(Of [String])
	Public Property [FUZZYDATEFORMAT] As InArgument(Of [String])
	Public Property [MONTHDAYFORMAT] As InArgument(Of [String])
	Public Property [CODETABLEUSEID] As InArgument(Of [System].Nullable(Of Boolean))
	Public Property [SIMPLEDATALISTUSEID] As InArgument(Of [System].Nullable(Of Boolean))
	Public Property [USEDEFAULTVALUEWHENBLANK] As InArgument(Of [System].Nullable(Of Boolean))
	Public Property [BATCHOWNERID] As InArgument(Of [String])

    ''' <summary>
    ''' A field is overwritten only when an expression is bound to its argument, and the test looks
    ''' at the binding rather than the value. So a bound expression that yields Nothing or an empty
    ''' string still replaces the field. For example, if only NAME is bound to "Q3 import", fd.NAME
    ''' becomes "Q3 import" and the other twelve fields keep the values they had on entry. Each
    ''' argument object must exist, because its Expression is read directly.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ImportProcessEditFormData)
        If Me.NAME.Expression IsNot Nothing Then
            fd.NAME = Me.NAME.Get(context)
        End If

        If Me.DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If

        If Me.IMPORTFILECLIENT.Expression IsNot Nothing Then
            fd.IMPORTFILECLIENT = Me.IMPORTFILECLIENT.Get(context)
        End If

        If Me.IMPORTFILESERVER.Expression IsNot Nothing Then
            fd.IMPORTFILESERVER = Me.IMPORTFILESERVER.Get(context)
        End If

        If Me.ORIGINALFILENAME.Expression IsNot Nothing Then
            fd.ORIGINALFILENAME = Me.ORIGINALFILENAME.Get(context)
        End If

        If Me.BATCHTEMPLATEID.Expression IsNot Nothing Then
            fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
        End If

        If Me.DATEFORMAT.Expression IsNot Nothing Then
            fd.DATEFORMAT = Me.DATEFORMAT.Get(context)
        End If

        If Me.FUZZYDATEFORMAT.Expression IsNot Nothing Then
            fd.FUZZYDATEFORMAT = Me.FUZZYDATEFORMAT.Get(context)
        End If

        If Me.MONTHDAYFORMAT.Expression IsNot Nothing Then
            fd.MONTHDAYFORMAT = Me.MONTHDAYFORMAT.Get(context)
        End If

        ' The three flag fields are Nullable(Of Boolean). A bound expression can therefore set
        ' True, set False, or reset the flag to Nothing.
        If Me.CODETABLEUSEID.Expression IsNot Nothing Then
            fd.CODETABLEUSEID = Me.CODETABLEUSEID.Get(context)
        End If

        If Me.SIMPLEDATALISTUSEID.Expression IsNot Nothing Then
            fd.SIMPLEDATALISTUSEID = Me.SIMPLEDATALISTUSEID.Get(context)
        End If

        If Me.USEDEFAULTVALUEWHENBLANK.Expression IsNot Nothing Then
            fd.USEDEFAULTVALUEWHENBLANK = Me.USEDEFAULTVALUEWHENBLANK.Get(context)
        End If

        ' BATCHOWNERID is a String argument, unlike the Guid-typed BATCHTEMPLATEID, and it is
        ' copied as given with no conversion.
        If Me.BATCHOWNERID.Expression IsNot Nothing Then
            fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
        End If

    End Sub

End Class


''' <summary>
''' This activity combines what ImportProcessEditFormLoad and ImportProcessEditFormAssignValues do
''' separately. It carries the same thirteen arguments and the same LoadData call, so a field added
''' to the form data must be added to both classes to stay consistent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessEditForm"),
  Designer(GetType(EditFormDesigner))>
Public NotInheritable Class ImportProcessEditForm
	Inherits EditForm(Of ImportProcessEditFormData)

	Public Property [NAME] As InArgument(Of [String])
	Public Property [DESCRIPTION] As InArgument(Of [String])
	Public Property [IMPORTFILECLIENT] As InArgument(Of [String])
	Public Property [IMPORTFILESERVER] As InArgument(Of [String])
	Public Property [ORIGINALFILENAME] As InArgument(Of [String])
	Public Property [BATCHTEMPLATEID] As InArgument(Of [System].Nullable(Of System.Guid))
	Public Property [DATEFORMAT] As InArgument(Of [String])
	Public Property [FUZZYDATEFORMAT] As InArgument(Of [String])
	Public Property [MONTHDAYFORMAT] As InArgument(Of [String])
	Public Property [CODETABLEUSEID] As InArgument(Of [System].Nullable(Of Boolean))
	Public Property [SIMPLEDATALISTUSEID] As InArgument(Of [System].Nullable(Of Boolean))
	Public Property [USEDEFAULTVALUEWHENBLANK] As InArgument(Of [System].Nullable(Of Boolean))
	Public Property [BATCHOWNERID] As InArgument(Of [String])

    ''' <summary>
    ''' The copying rule matches the assign-values activity: only arguments with a bound expression
    ''' overwrite fields of fd, so loaded values survive for every argument left unbound.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ImportProcessEditFormData)
		If Me.NAME.Expression IsNot Nothing Then
            fd.NAME = Me.NAME.Get(context)
        End If

        If Me.DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If

        If Me.IMPORTFILECLIENT.Expression IsNot Nothing Then
            fd.IMPORTFILECLIENT = Me.IMPORTFILECLIENT.Get(context)
        End If

        If Me.IMPORTFILESERVER.Expression IsNot Nothing Then
            fd.IMPORTFILESERVER = Me.IMPORTFILESERVER.Get(context)
        End If

        If Me.ORIGINALFILENAME.Expression IsNot Nothing Then
            fd.ORIGINALFILENAME = Me.ORIGINALFILENAME.Get(context)
        End If

        If Me.BATCHTEMPLATEID.Expression IsNot Nothing Then
            fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
        End If

        If Me.DATEFORMAT.Expression IsNot Nothing Then
            fd.DATEFORMAT = Me.DATEFORMAT.Get(context)
        End If

        If Me.FUZZYDATEFORMAT.Expression IsNot Nothing Then
            fd.FUZZYDATEFORMAT = Me.FUZZYDATEFORMAT.Get(context)
        End If

        If Me.MONTHDAYFORMAT.Expression IsNot Nothing Then
            fd.MONTHDAYFORMAT = Me.MONTHDAYFORMAT.Get(context)
        End If

        If Me.CODETABLEUSEID.Expression IsNot Nothing Then
            fd.CODETABLEUSEID = Me.CODETABLEUSEID.Get(context)
        End If

        If Me.SIMPLEDATALISTUSEID.Expression IsNot Nothing Then
            fd.SIMPLEDATALISTUSEID = Me.SIMPLEDATALISTUSEID.Get(context)
        End If

        If Me.USEDEFAULTVALUEWHENBLANK.Expression IsNot Nothing Then
            fd.USEDEFAULTVALUEWHENBLANK = Me.USEDEFAULTVALUEWHENBLANK.Get(context)
        End If

        ' The last field copied is BATCHOWNERID. Each check is independent of the others, so the
        ' order of the blocks does not affect the result.
        If Me.BATCHOWNERID.Expression IsNot Nothing Then
            fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
        End If

	End Sub

	''' <summary>
	''' This returns the same LoadData result as ImportProcessEditFormLoad without the intermediate
	''' variable, and the Global qualification is required for the same name-clash reason.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As System.String) As ImportProcessEditFormData
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm.LoadData(provider, recordId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As [String]
		Get
            Return "Import Process Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As [String]
		Get
            Return "Edits an import business process."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As [String]
		Get
            Return "Import Process"
		End Get
	End Property
End Class


''' <summary>
''' This save activity is typed by ImportProcessEditForm2Data rather than ImportProcessEditFormData,
''' so it works with the second form's data. Its description and record type match the first form,
''' and only its catalog name differs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessEditForm2 (Save)"), _
 Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class ImportProcessEditForm2Save
	Inherits EditFormSave(Of ImportProcessEditForm2Data)

	''' <summary>
	''' The " 2" suffix is the only thing that separates this catalog name from the first form's, so
	''' the two activities can be told apart by name.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As [String]
		Get
            Return "Import Process Edit Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As [String]
		Get
            Return "Edits an import business process."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As [String]
		Get
            Return "Import Process"
		End Get
	End Property

End Class


<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ImportProcessEditForm2 (Load)"), _
 Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class ImportProcessEditForm2Load
	Inherits EditFormLoad(Of ImportProcessEditForm2Data)

	''' <summary>
	''' The call goes to ImportProcessEditForm2.LoadData in the client library, which returns the
	''' second form's data type; the context argument is not used.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessEditForm2Data
		Dim result As ImportProcessEditForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2.LoadData(provider, recordId)
		Return result
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As [String]
		Get
            Return "Import Process Edit Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As [String]
		Get
            Return "Edits an import business process."
		End Get
	End Property

	''' <summary>
	''' The Save and Load activities for this form return the same record type as each other and as
	''' the first form's activities.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType() As [String]
		Get
            Return "Import Process"
		End Get
	End Property

End Class

End Namespace
