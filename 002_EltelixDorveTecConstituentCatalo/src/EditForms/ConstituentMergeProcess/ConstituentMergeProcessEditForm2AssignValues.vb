' Workflow activity that writes values into an existing ConstituentMergeProcessEditForm2Data
' object without loading or saving anything itself. It declares the same fifteen input arguments
' as the merge process edit form activity. Its AssignValuesToFormData copies each bound argument
' onto the matching field, so both argument lists and both copy blocks must stay in step when a
' field is added or renamed. There are no catalog spec properties and no load step here; the form
' data arrives as the fd parameter.
Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace EditForms.ConstituentMergeProcess

''' <summary>
''' The toolbox shows this activity under the name given here with the assign image resource, and
''' unlike the edit form activity it declares no Designer attribute.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeProcessEditForm2 (Assign Values)")> _
Public NotInheritable Class ConstituentMergeProcessEditForm2AssignValues

    Inherits FormDataAssignValues(Of ConstituentMergeProcessEditForm2Data)

#Region "Input arguments that map to form fields"

    Public Property NAME As InArgument(Of String)

    Public Property DESCRIPTION As InArgument(Of String)

    Public Property MERGECONFIGURATIONID As InArgument(Of Nullable(Of Guid))

    Public Property SOURCETABLEID As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' TARGETCRITERIA takes the nested TARGETCRITERIAVALUES type of the form data, so its allowed
    ''' values come from that type rather than from this class.
    ''' </summary>
    Public Property TARGETCRITERIA As InArgument(Of ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES)

    Public Property FILTERSELECTIONID As InArgument(Of Nullable(Of Guid))

    Public Property MINSIMILARITY As InArgument(Of Decimal)

    Public Property DELETEDUPES As InArgument(Of Nullable(Of Boolean))

    Public Property INDIVIDUALSONLY As InArgument(Of Nullable(Of Boolean))

    Public Property OMITINDORGMATCHES As InArgument(Of Nullable(Of Boolean))

    Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

    Public Property OUTPUTIDSETNAME As InArgument(Of String)

    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Because this is a nullable Guid, an unbound argument leaves the reason code as it was, while
    ''' a bound expression returning Nothing clears it.
    ''' </summary>
    Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of Nullable(Of Guid))

    Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)

#End Region

    ''' <summary>
    ''' The guard checks Expression rather than the value, so a field changes only when its argument
    ''' is bound. With CREATEOUTPUTIDSET bound to True and OUTPUTIDSETNAME unbound,
    ''' fd.CREATEOUTPUTIDSET becomes True and fd.OUTPUTIDSETNAME keeps whatever it held before.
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


End Class

End Namespace
