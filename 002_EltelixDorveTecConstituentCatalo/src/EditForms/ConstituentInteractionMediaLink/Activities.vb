' Workflow activities for two kinds of constituent interaction edit forms, media links and notes,
' that fetch, change and save form data through a web service client. A load step hands a provider
' and record id to the client's static LoadData and returns its result. An assign step copies only
' the bound input arguments onto a form data object that already exists. The combined EditForm
' classes carry both the argument copying and the load call, and the Save classes only fix their
' data type and spec strings. Every class returns constant catalog spec name, description and
' record type strings, and the note activities for one spec repeat identical strings.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionMediaLink
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote

Namespace EditForms.ConstituentInteractionMediaLink

    ''' <summary>
    ''' The toolbox attribute supplies the embedded icon resource and the label shown for this
    ''' activity; unlike the combined form below, it names no designer type.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionMediaLinkEditForm (Assign Values)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionMediaLinkEditFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentInteractionMediaLinkEditFormData)

        ''' <summary>
        ''' Each argument is optional in effect: AssignValuesToFormData skips any argument whose
        ''' Expression is Nothing, so an unbound argument leaves the matching form data field as it
        ''' was.
        ''' </summary>
        Public Property TITLE As InArgument(Of String)

        Public Property DATEENTERED As InArgument(Of Date?)

        Public Property MEDIAURL As InArgument(Of String)

        Public Property AUTHORID As InArgument(Of Guid?)

        Public Property MEDIALINKTYPECODEID As InArgument(Of Guid?)

        ''' <summary>
        ''' Copies each bound argument into fd in place, one field at a time. Binding is tested on
        ''' Expression rather than on the evaluated value, so a bound expression that evaluates to
        ''' Nothing still overwrites the field with Nothing. Example: with TITLE bound to "Call
        ''' summary" and MEDIAURL unbound, fd.TITLE becomes "Call summary" while fd.MEDIAURL keeps
        ''' whatever fd already held. Each argument property must hold an InArgument instance,
        ''' because .Expression is read from it directly.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentInteractionMediaLinkEditFormData)
            ' The five checks do not depend on each other, so their order has no effect on the
            ' result.
            If Me.TITLE.Expression IsNot Nothing Then
                fd.TITLE = Me.TITLE.Get(context)
            End If

            If Me.DATEENTERED.Expression IsNot Nothing Then
                fd.DATEENTERED = Me.DATEENTERED.Get(context)
            End If

            If Me.MEDIAURL.Expression IsNot Nothing Then
                fd.MEDIAURL = Me.MEDIAURL.Get(context)
            End If

            If Me.AUTHORID.Expression IsNot Nothing Then
                fd.AUTHORID = Me.AUTHORID.Get(context)
            End If

            If Me.MEDIALINKTYPECODEID.Expression IsNot Nothing Then
                fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The combined activity carries the same argument set as the Assign Values class plus the load
    ''' call, and it uses EditFormDesigner as its designer.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionMediaLinkEditForm")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
    Public NotInheritable Class ConstituentInteractionMediaLinkEditForm
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentInteractionMediaLinkEditFormData)

        ''' <summary>
        ''' These are the same five arguments as in the Assign Values activity above, and this
        ''' class's AssignValuesToFormData applies the same skip-if-unbound rule to them.
        ''' </summary>
        Public Property TITLE As InArgument(Of String)

        Public Property DATEENTERED As InArgument(Of Date?)

        Public Property MEDIAURL As InArgument(Of String)

        Public Property AUTHORID As InArgument(Of Guid?)

        Public Property MEDIALINKTYPECODEID As InArgument(Of Guid?)

        ''' <summary>
        ''' The copying logic is identical to ConstituentInteractionMediaLinkEditFormAssignValues. A
        ''' field added to the form data must be added to both methods before either activity can
        ''' set it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentInteractionMediaLinkEditFormData)
            If Me.TITLE.Expression IsNot Nothing Then
                fd.TITLE = Me.TITLE.Get(context)
            End If

            If Me.DATEENTERED.Expression IsNot Nothing Then
                fd.DATEENTERED = Me.DATEENTERED.Get(context)
            End If

            If Me.MEDIAURL.Expression IsNot Nothing Then
                fd.MEDIAURL = Me.MEDIAURL.Get(context)
            End If

            If Me.AUTHORID.Expression IsNot Nothing Then
                fd.AUTHORID = Me.AUTHORID.Get(context)
            End If

            If Me.MEDIALINKTYPECODEID.Expression IsNot Nothing Then
                fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Fetches the current form data for recordId through the given provider; context is not
        ''' used. The client class is written with its full Global path because the unqualified name
        ''' ConstituentInteractionMediaLinkEditForm would resolve to this activity class, which has
        ''' no LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionMediaLinkEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionMediaLink.ConstituentInteractionMediaLinkEditForm.LoadData(provider, recordId)
        End Function

#Region "Catalog Spec Property Overrides"

        ''' <summary>
        ''' The spec name, description and record type are constant strings, returned exactly as
        ''' written on every call.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Media Link Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a given constituent interaction media link."
            End Get
        End Property

        ''' <summary>
        ''' The media link record type differs from the "Constituent Interaction Note" record type
        ''' that every note class below returns.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction Media Link"
            End Get
        End Property

#End Region

    End Class

End Namespace

Namespace EditForms.ConstituentInteractionNote

    ''' <summary>
    ''' Save activity for the note form. It declares no arguments or methods of its own, only the
    ''' form data type and the spec strings, so all saving behaviour comes from the EditFormSave
    ''' base.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionNoteEditForm (Save)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentInteractionNoteEditFormSave
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ConstituentInteractionNoteEditFormData)

#Region "Catalog Spec Property Overrides"

        ''' <summary>
        ''' These three strings are identical to those of ConstituentInteractionNoteEditFormLoad and
        ''' ConstituentInteractionNoteEditForm, which ties the separate activities to one spec; a
        ''' change here needs the same change in both.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an constituent interaction note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction Note"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Load-only activity: it has no input arguments and only returns the form data for a record.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInteractionNoteEditForm (Load)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentInteractionNoteEditFormLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of ConstituentInteractionNoteEditFormData)

        ''' <summary>
        ''' Uses the same full-path call as the combined note form, because the unqualified name
        ''' ConstituentInteractionNoteEditForm would bind to the activity class in this namespace
        ''' rather than to the client class.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionNoteEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote.ConstituentInteractionNoteEditForm.LoadData(provider, recordId)
        End Function

#Region "Catalog Spec Property Overrides"

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an constituent interaction note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction Note"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The note field set is TITLE, DATEENTERED, AUTHORID, NOTETYPECODEID and TEXTNOTE, in place of
    ''' the media link's MEDIAURL and MEDIALINKTYPECODEID.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionNoteEditForm (Assign Values)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionNoteEditFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentInteractionNoteEditFormData)

        Public Property TITLE As InArgument(Of String)

        Public Property DATEENTERED As InArgument(Of Date?)

        Public Property AUTHORID As InArgument(Of Guid?)

        Public Property NOTETYPECODEID As InArgument(Of Guid?)

        Public Property TEXTNOTE As InArgument(Of String)

        ''' <summary>
        ''' The rule is the same as in the media link version: only arguments with an Expression are
        ''' written, so unbound ones leave the loaded or previously assigned values in fd unchanged.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentInteractionNoteEditFormData)
            If Me.TITLE.Expression IsNot Nothing Then
                fd.TITLE = Me.TITLE.Get(context)
            End If

            If Me.DATEENTERED.Expression IsNot Nothing Then
                fd.DATEENTERED = Me.DATEENTERED.Get(context)
            End If

            If Me.AUTHORID.Expression IsNot Nothing Then
                fd.AUTHORID = Me.AUTHORID.Get(context)
            End If

            If Me.NOTETYPECODEID.Expression IsNot Nothing Then
                fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
            End If

            If Me.TEXTNOTE.Expression IsNot Nothing Then
                fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The combined note activity holds the five note arguments and the load call, and like the
    ''' media link form it uses EditFormDesigner.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionNoteEditForm")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
    Public NotInheritable Class ConstituentInteractionNoteEditForm
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentInteractionNoteEditFormData)

        Public Property TITLE As InArgument(Of String)

        Public Property DATEENTERED As InArgument(Of Date?)

        Public Property AUTHORID As InArgument(Of Guid?)

        Public Property NOTETYPECODEID As InArgument(Of Guid?)

        Public Property TEXTNOTE As InArgument(Of String)

        ''' <summary>
        ''' This method matches
        ''' ConstituentInteractionNoteEditFormAssignValues.AssignValuesToFormData field for field,
        ''' so the two must be kept alike when note fields change.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentInteractionNoteEditFormData)
            If Me.TITLE.Expression IsNot Nothing Then
                fd.TITLE = Me.TITLE.Get(context)
            End If

            If Me.DATEENTERED.Expression IsNot Nothing Then
                fd.DATEENTERED = Me.DATEENTERED.Get(context)
            End If

            If Me.AUTHORID.Expression IsNot Nothing Then
                fd.AUTHORID = Me.AUTHORID.Get(context)
            End If

            If Me.NOTETYPECODEID.Expression IsNot Nothing Then
                fd.NOTETYPECODEID = Me.NOTETYPECODEID.Get(context)
            End If

            If Me.TEXTNOTE.Expression IsNot Nothing Then
                fd.TEXTNOTE = Me.TEXTNOTE.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' context is unused; provider and recordId go straight to the client's LoadData, and its
        ''' result is returned as is.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionNoteEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote.ConstituentInteractionNoteEditForm.LoadData(provider, recordId)
        End Function

#Region "Catalog Spec Property Overrides"

        ''' <summary>
        ''' These strings match the separate Load and Save note activities above, so all three refer
        ''' to the same spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an constituent interaction note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction Note"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Save activity for a second note edit spec with its own data type,
    ''' ConstituentInteractionNoteEditForm2Data. Like the first note Save class, it adds only spec
    ''' strings.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionNoteEditForm2 (Save)"), ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentInteractionNoteEditForm2Save
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ConstituentInteractionNoteEditForm2Data)

#Region "Catalog Spec Property Overrides"

        ''' <summary>
        ''' The name differs from the first note form only by the trailing "2". The description and
        ''' record type repeat the first form's text, so only the name tells the two specs apart.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an constituent interaction note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction Note"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Load activity for the second note spec; it returns that spec's own data type rather than
    ''' ConstituentInteractionNoteEditFormData.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInteractionNoteEditForm2 (Load)")>
    Public NotInheritable Class ConstituentInteractionNoteEditForm2Load
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of ConstituentInteractionNoteEditForm2Data)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionNoteEditForm2Data
            ' Fetches the record through the client's ConstituentInteractionNoteEditForm2.LoadData
            ' with the given provider and recordId; context is not used.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote.ConstituentInteractionNoteEditForm2.LoadData(provider, recordId)
        End Function

#Region "Catalog Spec Property Overrides"

        ''' <summary>
        ''' These strings must match those of ConstituentInteractionNoteEditForm2Save so that the
        ''' Load and Save activities refer to the same second spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an constituent interaction note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction Note"
            End Get
        End Property

#End Region

    End Class

End Namespace
