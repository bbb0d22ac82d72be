' Workflow activity that fills a ContactInformationListFilterData object from four nullable
' Boolean arguments, for use as the FilterData of ContactInformationListLoad.
' AssignValuesToFilterData writes a flag into the filter only when its argument has a bound
' expression, so unbound flags leave the filter's existing values untouched.
Option Strict On
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent


Namespace DataLists.Constituent
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ContactInformationList (Filter Assign Values)")> _
Public NotInheritable Class ContactInformationListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ContactInformationListFilterData)

    Public Property INCLUDEFORMER As InArgument(Of Boolean?)
    Public Property INCLUDEADDRESSES As InArgument(Of Boolean?)
    Public Property INCLUDEEMAIL As InArgument(Of Boolean?)
    Public Property INCLUDEPHONES As InArgument(Of Boolean?)

    ''' <summary>
    ''' Each flag is a nullable Boolean, so a bound argument can still write Nothing into fd, while
    ''' an unbound one writes nothing at all. Example: binding only INCLUDEEMAIL to True sets
    ''' fd.INCLUDEEMAIL to True and leaves INCLUDEFORMER, INCLUDEADDRESSES and INCLUDEPHONES as fd
    ''' already held them.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ContactInformationListFilterData)
        If Me.INCLUDEFORMER.Expression IsNot Nothing Then fd.INCLUDEFORMER = Me.INCLUDEFORMER.Get(context)
        If Me.INCLUDEADDRESSES.Expression IsNot Nothing Then fd.INCLUDEADDRESSES = Me.INCLUDEADDRESSES.Get(context)
        If Me.INCLUDEEMAIL.Expression IsNot Nothing Then fd.INCLUDEEMAIL = Me.INCLUDEEMAIL.Get(context)
        If Me.INCLUDEPHONES.Expression IsNot Nothing Then fd.INCLUDEPHONES = Me.INCLUDEPHONES.Get(context)
    End Sub

End Class
End Namespace
