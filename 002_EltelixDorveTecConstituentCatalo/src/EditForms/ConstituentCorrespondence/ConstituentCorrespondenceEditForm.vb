' Wraps three constituent correspondence edit forms as Windows Workflow activities, so a workflow
' can load a record, set field values and save them. Each load path hands the web service provider
' and record id to the matching client form type's shared LoadData and returns its typed form data
' object. Each assign path copies the three field arguments into a form data object that already
' exists, skipping any argument left unbound. The catalog spec strings keep the activities of one
' form aligned, and forms 2 and 3 differ from the first only in the data type they carry and the
' spec name.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler

Namespace EditForms.ConstituentCorrespondence

''' <summary>
''' Save activity for the first form's data type; its body is only the three catalog spec strings,
''' and how the save is carried out belongs to the EditFormSave base.
''' </summary>
<Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceEditForm (Save)"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditFormSave
	Inherits EditFormSave(Of ConstituentCorrespondenceEditFormData)
	''' <summary>
	''' Must match the name returned by the Load, combined and other activities of this same form,
	''' since all of them describe one catalog spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form"
        End Get
    End Property
	''' <summary>
	''' Same text for all three forms, so this description does not tell them apart; the spec name
	''' does.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	''' <summary>
	''' Record type shared by every activity in this file, including forms 2 and 3.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Load activity that produces a ConstituentCorrespondenceEditFormData for the record id it
''' receives, ready for an assign or save step to use later.
''' </summary>
<Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentCorrespondenceEditForm (Load)"), GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class ConstituentCorrespondenceEditFormLoad
	Inherits EditFormLoad(Of ConstituentCorrespondenceEditFormData)
	''' <summary>
	''' The context argument is not used here; the result depends only on the provider and the
	''' record id.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondenceEditFormData
			' The Global-qualified name refers to the client form class in the WebApiClient
			' namespace, not to the activity of the same name declared further down in this
			' namespace.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm.LoadData(provider, recordId)
	End Function
	''' <summary>
	''' Kept equal to the Save activity's name so that both sides of a load and save pair point to
	''' one spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Sets fields on a form data object without loading or saving it, so it can sit between a Load and
''' a Save activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentCorrespondenceEditForm (Assign Values)"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditFormAssignValues
	Inherits FormDataAssignValues(Of ConstituentCorrespondenceEditFormData)
	''' <summary>
	''' Nullable Guid, so a bound expression can clear the code by passing Nothing.
	''' </summary>
	Public Property CORRESPONDENCECODEID As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' Nullable DateTime; a bound expression that yields Nothing stores Nothing on the form data
    ''' instead of keeping the old date.
    ''' </summary>
    Public Property DATESENT As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    ''' <summary>
    ''' Plain String; an empty string and Nothing are both stored as given.
    ''' </summary>
    Public Property COMMENTS As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Each field is written only when its argument has an expression bound, so a partial update
    ''' keeps the loaded values. For example, binding only DATESENT changes the sent date, while
    ''' CORRESPONDENCECODEID and COMMENTS keep what the form data held before.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentCorrespondenceEditFormData)
        ' An argument with no expression has no value to read, and the test keeps it from
        ' overwriting the field with a default.
        If CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
        End If

        ' Evaluated apart from the other fields, so the order of these three blocks does not
        ' change the result.
        If DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = DATESENT.Get(context)
        End If

        ' COMMENTS gets the same bound-only rule as the two nullable fields.
        If COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = COMMENTS.Get(context)
        End If
    End Sub

End Class

''' <summary>
''' Combined activity for the first form, holding both the load override and the field arguments;
''' the EditForm base decides when each of them runs.
''' </summary>
<Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceEditForm"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm
	Inherits EditForm(Of ConstituentCorrespondenceEditFormData)
	''' <summary>
	''' These three arguments repeat the Assign Values activity's arguments; any field added to the
	''' form data must be added in both places.
	''' </summary>
	Public Property CORRESPONDENCECODEID As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property DATESENT As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property COMMENTS As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Same bound-only copy as the Assign Values activity, so an unbound argument leaves the loaded
    ''' value in place.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentCorrespondenceEditFormData)
        If CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
        End If

        If DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = DATESENT.Get(context)
        End If

        If COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = COMMENTS.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Calls the same client LoadData as the separate Load activity, so both give the same data for
    ''' the same provider and record id.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondenceEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm.LoadData(provider, recordId)
	End Function
	''' <summary>
	''' Shares the spec name with the first form's Save and Load activities.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Save activity for the second form; it uses the same pattern as the first form but typed to
''' ConstituentCorrespondenceEditForm2Data.
''' </summary>
<Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceEditForm2 (Save)"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm2Save
	Inherits EditFormSave(Of ConstituentCorrespondenceEditForm2Data)
	''' <summary>
	''' The trailing 2 is the only thing in the spec strings that sets this form apart from the
	''' first.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form 2"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Load activity for the second form; its result type must match the Save activity's generic type
''' so that the two can pass data between them.
''' </summary>
<Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentCorrespondenceEditForm2 (Load)"), GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm2Load
	Inherits EditFormLoad(Of ConstituentCorrespondenceEditForm2Data)
	''' <summary>
	''' The context argument is unused, just as in the first form's Load activity.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondenceEditForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm2.LoadData(provider, recordId)
	End Function
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form 2"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Assign Values activity for the second form's data type; its three fields match the first form's
''' field for field.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentCorrespondenceEditForm2 (Assign Values)"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm2AssignValues
	Inherits FormDataAssignValues(Of ConstituentCorrespondenceEditForm2Data)
	''' <summary>
	''' Same argument types as the first form, so an expression written for one form also fits the
	''' other.
	''' </summary>
	Public Property CORRESPONDENCECODEID As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property DATESENT As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property COMMENTS As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Writes only bound arguments; an unbound one keeps whatever the form data already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentCorrespondenceEditForm2Data)
        If CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
        End If

        If DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = DATESENT.Get(context)
        End If

        If COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = COMMENTS.Get(context)
        End If
    End Sub

End Class

''' <summary>
''' Combined load and assign activity for the second form, built the same way as the first form's
''' combined activity.
''' </summary>
<Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceEditForm2"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm2
	Inherits EditForm(Of ConstituentCorrespondenceEditForm2Data)
	''' <summary>
	''' Kept in step with the Assign Values activity of this form; change both together.
	''' </summary>
	Public Property CORRESPONDENCECODEID As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property DATESENT As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property COMMENTS As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' An argument bound to an expression that yields Nothing still clears the field, because only
    ''' the presence of the expression is tested.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentCorrespondenceEditForm2Data)
        If CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
        End If

        If DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = DATESENT.Get(context)
        End If

        If COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = COMMENTS.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Goes to the second client form's LoadData, not the first, so the returned type is
    ''' ConstituentCorrespondenceEditForm2Data.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondenceEditForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm2.LoadData(provider, recordId)
	End Function
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form 2"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Save activity for the third form; the third form has Save, Load and Assign Values activities but
''' no combined one.
''' </summary>
<Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceEditForm3 (Save)"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm3Save
	Inherits EditFormSave(Of ConstituentCorrespondenceEditForm3Data)
	''' <summary>
	''' The trailing 3 sets this spec apart from the other two, whose description and record type
	''' are the same.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form 3"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Load activity for the third form, returning ConstituentCorrespondenceEditForm3Data for the given
''' record id.
''' </summary>
<Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentCorrespondenceEditForm3 (Load)"), GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm3Load
	Inherits EditFormLoad(Of ConstituentCorrespondenceEditForm3Data)
	''' <summary>
	''' The result depends only on the provider and the record id; the context is not read.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondenceEditForm3Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm3.LoadData(provider, recordId)
	End Function
	Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Edit Form 3"
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing constituent correspondence."
        End Get
    End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

End Class
''' <summary>
''' Assign Values activity for the third form; with no combined activity here, this is the only way
''' to set this form's fields.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentCorrespondenceEditForm3 (Assign Values)"), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondenceEditForm3AssignValues
	Inherits FormDataAssignValues(Of ConstituentCorrespondenceEditForm3Data)
	''' <summary>
	''' Same three arguments as the other forms, each checked on its own in the method below.
	''' </summary>
	Public Property CORRESPONDENCECODEID As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property DATESENT As System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property COMMENTS As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Copies each bound argument into the third form's data, so a Load, then this activity, then
    ''' Save changes only the bound fields.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentCorrespondenceEditForm3Data)
        If CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
        End If

        If DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = DATESENT.Get(context)
        End If

        ' Last of the three checks; if COMMENTS is unbound, the comment text from the loaded
        ' record is kept.
        If COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = COMMENTS.Get(context)
        End If
    End Sub

End Class

End Namespace
