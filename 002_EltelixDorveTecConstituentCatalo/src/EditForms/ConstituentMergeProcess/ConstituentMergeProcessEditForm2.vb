' Workflow activity for editing a constituent merge process parameter set, built on the generic
' EditForm base over ConstituentMergeProcessEditForm2Data. ExecuteDataFormLoad fetches a record's
' form data through the web API client by record id. AssignValuesToFormData overlays onto a form
' data object the values of whichever input arguments are bound. The three catalog spec properties
' return fixed strings naming the form, its purpose and its record type.
Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentMergeProcess

''' <summary>
''' The toolbox entry uses the embedded image resource and display name given here, and the Designer
''' attribute attaches EditFormDesigner as the activity's design-time surface.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeProcessEditForm2")> _
<Designer(GetType(EditFormDesigner))> _
Public NotInheritable Class ConstituentMergeProcessEditForm2

    Inherits EditForm(Of ConstituentMergeProcessEditForm2Data)

#Region "Input arguments that map to form fields"

    ''' <summary>
    ''' Each input argument below matches a form data field of the same name. An argument left
    ''' without an expression leaves that field untouched.
    ''' </summary>
    Public Property NAME As InArgument(Of String)

    Public Property DESCRIPTION As InArgument(Of String)

    Public Property MERGECONFIGURATIONID As InArgument(Of Nullable(Of Guid))

    Public Property SOURCETABLEID As InArgument(Of Nullable(Of Guid))

    Public Property TARGETCRITERIA As InArgument(Of ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES)

    Public Property FILTERSELECTIONID As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Unlike its neighbours, MINSIMILARITY is a plain Decimal, so a bound expression can only
    ''' replace the number and cannot clear it to Nothing.
    ''' </summary>
    Public Property MINSIMILARITY As InArgument(Of Decimal)

    ''' <summary>
    ''' For these nullable Booleans, a bound expression that yields Nothing writes Nothing into the
    ''' field, which differs from leaving the argument unbound.
    ''' </summary>
    Public Property DELETEDUPES As InArgument(Of Nullable(Of Boolean))

    Public Property INDIVIDUALSONLY As InArgument(Of Nullable(Of Boolean))

    Public Property OMITINDORGMATCHES As InArgument(Of Nullable(Of Boolean))

    Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

    Public Property OUTPUTIDSETNAME As InArgument(Of String)

    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

    Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of Nullable(Of Guid))

    Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)

#End Region

    ''' <summary>
    ''' Copies only bound arguments: when an argument's Expression is Nothing it is skipped, so fd
    ''' keeps what it already held. For example, with only NAME bound to "Nightly" and MINSIMILARITY
    ''' bound to 0.8, fd.NAME becomes "Nightly", fd.MINSIMILARITY becomes 0.8, and every other field
    ''' keeps its previous value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentMergeProcessEditForm2Data)

        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)

        If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)

        If MERGECONFIGURATIONID.Expression IsNot Nothing Then fd.MERGECONFIGURATIONID = MERGECONFIGURATIONID.Get(context)

        If SOURCETABLEID.Expression IsNot Nothing Then fd.SOURCETABLEID = SOURCETABLEID.Get(context)

        If TARGETCRITERIA.Expression IsNot Nothing Then fd.TARGETCRITERIA = TARGETCRITERIA.Get(context)

        If FILTERSELECTIONID.Expression IsNot Nothing Then fd.FILTERSELECTIONID = FILTERSELECTIONID.Get(context)

        If MINSIMILARITY.Expression IsNot Nothing Then fd.MINSIMILARITY = MINSIMILARITY.Get(context)

        If DELETEDUPES.Expression IsNot Nothing Then fd.DELETEDUPES = DELETEDUPES.Get(context)

        If INDIVIDUALSONLY.Expression IsNot Nothing Then fd.INDIVIDUALSONLY = INDIVIDUALSONLY.Get(context)

        If OMITINDORGMATCHES.Expression IsNot Nothing Then fd.OMITINDORGMATCHES = OMITINDORGMATCHES.Get(context)

        If CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)

        If OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)

        If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)

        If CONSTITUENTINACTIVITYREASONCODEID.Expression IsNot Nothing Then fd.CONSTITUENTINACTIVITYREASONCODEID = CONSTITUENTINACTIVITYREASONCODEID.Get(context)

        If CONSTITUENTINACTIVITYDETAILS.Expression IsNot Nothing Then fd.CONSTITUENTINACTIVITYDETAILS = CONSTITUENTINACTIVITYDETAILS.Get(context)

    End Sub

    ''' <summary>
    ''' Returns the web API client's LoadData result for recordId, passing the provider through
    ''' unchanged. The call is written out from Global because this activity class has the same
    ''' name, ConstituentMergeProcessEditForm2, as the client class, so an unqualified name here
    ''' would resolve to the activity itself.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentMergeProcessEditForm2Data

        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergeProcessEditForm2.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' This name, like the description and record type below, is a constant that does not depend on
    ''' the loaded record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Merge Process Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform is used to edit a constituent merge process parameter set."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Merge Process"
        End Get
    End Property

End Class

End Namespace
