' Exposes one correspondence process edit form as a configurable workflow activity, and a second
' edit form as a separate pair of load and save activities, all backed by the catalog web API
' client. For the first form, workflow arguments are copied onto a typed form-data object, and
' existing data is fetched by record id through the matching client class's LoadData. The third
' form's Load activity fetches its data the same way, while its Save activity adds nothing beyond
' catalog metadata and leaves all behavior to its EditFormSave base. No state is shared between
' the three classes; each identifies itself through the same record type string.
Option Strict On
Option Explicit On
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports System.ComponentModel

Namespace EditForms.CorrespondenceProcess
    ''' <summary>
    ''' The attributes supply the toolbox icon resource and display label and attach
    ''' EditFormDesigner, so this activity appears in the workflow designer under the name given
    ''' here rather than its class name.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessEditForm2")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class CorrespondenceProcessEditForm2
        Inherits EditForm(Of CorrespondenceProcessEditForm2Data)
        ''' <summary>
        ''' Each argument maps one-to-one onto the same-named member of
        ''' CorrespondenceProcessEditForm2Data; nullable types let a bound expression explicitly
        ''' supply no value.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property [DESCRIPTION] As InArgument(Of String)
        Public Property IDSETREGISTERID As InArgument(Of Nullable(Of Guid))
        Public Property LETTERFILECHANGED As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' The letter and label file contents travel as raw byte arrays, separate from their
        ''' file-name and displayed-name arguments, so binding one does not bind the others.
        ''' </summary>
        Public Property LETTERFILE As InArgument(Of Byte())
        Public Property LETTERFILENAME As InArgument(Of String)
        Public Property DISPLAYEDLETTERFILENAME As InArgument(Of String)
        Public Property LABELFILECHANGED As InArgument(Of Nullable(Of Boolean))
        Public Property LABELFILE As InArgument(Of Byte())
        Public Property LABELFILENAME As InArgument(Of String)
        Public Property DISPLAYEDLABELFILENAME As InArgument(Of String)
        Public Property QUERYVIEWID As InArgument(Of Nullable(Of Guid))
        Public Property UPDATECONSTITUENTRECORD As InArgument(Of Nullable(Of Boolean))
        Public Property CORRESPONDENCECODEID As InArgument(Of Nullable(Of Guid))
        Public Property [COMMENTS] As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' The exclusion date type is a non-nullable enum from the form-data class, so when bound
        ''' it always writes a concrete enum value.
        ''' </summary>
        Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES)
        Public Property EXCLUSIONASOFDATE As InArgument(Of Nullable(Of Date))
        Public Property EXCLUDEDECEASED As InArgument(Of Nullable(Of Boolean))
        Public Property EXCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))
        Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)

        ''' <summary>
        ''' Copies only the arguments whose Expression is set, so any argument left unbound in the
        ''' designer keeps whatever value fd already holds instead of being cleared.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CorrespondenceProcessEditForm2Data)
            ' A bound expression that evaluates to Nothing still overwrites the field, which is
            ' how a caller can deliberately blank a value, unlike leaving the argument unbound.
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If [DESCRIPTION].Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
            ' The changed flag and the file bytes are assigned independently; setting LETTERFILE
            ' without also binding LETTERFILECHANGED leaves that flag as it was in fd.
            If LETTERFILECHANGED.Expression IsNot Nothing Then fd.LETTERFILECHANGED = LETTERFILECHANGED.Get(context)
            If LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = LETTERFILE.Get(context)
            If LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)
            If DISPLAYEDLETTERFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDLETTERFILENAME = DISPLAYEDLETTERFILENAME.Get(context)
            If LABELFILECHANGED.Expression IsNot Nothing Then fd.LABELFILECHANGED = LABELFILECHANGED.Get(context)
            If LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = LABELFILE.Get(context)
            If LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = LABELFILENAME.Get(context)
            If DISPLAYEDLABELFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDLABELFILENAME = DISPLAYEDLABELFILENAME.Get(context)
            If QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = QUERYVIEWID.Get(context)
            If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
            If CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
            If [COMMENTS].Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
            If CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
            If OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
            If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
            If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then fd.EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODE.Get(context)
            If EXCLUSIONASOFDATE.Expression IsNot Nothing Then fd.EXCLUSIONASOFDATE = EXCLUSIONASOFDATE.Get(context)
            If EXCLUDEDECEASED.Expression IsNot Nothing Then fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
            If EXCLUDEINACTIVE.Expression IsNot Nothing Then fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
            ' The custom parameter item is passed through as an opaque string with no parsing
            ' here.
            If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then fd.CUSTOMPARAMETERDATAFORMITEM = CUSTOMPARAMETERDATAFORMITEM.Get(context)
        End Sub

        ''' <summary>
        ''' Loading is delegated entirely to the web API client, passing the caller's provider and
        ''' record id unchanged and returning its result as the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessEditForm2Data
            ' The Global-qualified path is needed because, inside this class, the simple name
            ' CorrespondenceProcessEditForm2 resolves to this activity rather than the imported
            ' client class of the same name.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondenceProcessEditForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These three read-only overrides are the catalog metadata for the spec: its name,
        ''' description and record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Process Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for editing a new correspondence parameter set."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Save-only activity for the third form; it overrides no behavior, so every save step comes
    ''' from EditFormSave, typed by CorrespondenceProcessEditForm3Data.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessEditForm3 (Save)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class CorrespondenceProcessEditForm3Save
        Inherits EditFormSave(Of CorrespondenceProcessEditForm3Data)

        ''' <summary>
        ''' Save and Load for form 3 report identical spec name, description and record type, so
        ''' renaming one leaves the pair reporting different specs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Process Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for editing a new correspondence parameter set."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load-only counterpart for the third form, using EditFormLoadDesigner and a different toolbox
    ''' icon from the Save activity.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondenceProcessEditForm3 (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    Public NotInheritable Class CorrespondenceProcessEditForm3Load
        Inherits EditFormLoad(Of CorrespondenceProcessEditForm3Data)

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessEditForm3Data
            ' Same Global-qualified delegation as the second form, here to the third form's client
            ' LoadData, so the class name does not resolve to this activity.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondenceProcessEditForm3.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Process Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for editing a new correspondence parameter set."
            End Get
        End Property

        ''' <summary>
        ''' The record type matches the other two activities, so all three report "Correspondence
        ''' Process" as their record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property
    End Class
End Namespace
