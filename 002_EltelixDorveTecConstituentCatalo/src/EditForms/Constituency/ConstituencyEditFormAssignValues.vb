' Copies bound CONSTITUENCYCODEID, DATEFROM and DATETO arguments into a ConstituencyEditFormData.
' It has no load or catalog members, only the guarded copy.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituency

Namespace EditForms.Constituency

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituencyEditForm (Assign Values)" )> _
Public NotInheritable Class ConstituencyEditFormAssignValues
    Inherits FormDataAssignValues(Of ConstituencyEditFormData)

    Public Property CONSTITUENCYCODEID() As InArgument(Of Nullable(Of Guid))

    Public Property DATEFROM() As InArgument(Of Nullable(Of Date))

    Public Property DATETO() As InArgument(Of Nullable(Of Date))

    Protected Overrides Sub AssignValuesToFormData(context as CodeActivityContext, fd as ConstituencyEditFormData)
		
		' Only arguments with an expression overwrite fields of fd. The copy does not compare
		' DATEFROM with DATETO.
		If Not CONSTITUENCYCODEID.Expression Is Nothing Then fd.CONSTITUENCYCODEID = CONSTITUENCYCODEID.Get(context)
		If Not DATEFROM.Expression Is Nothing Then fd.DATEFROM = DATEFROM.Get(context)
		If Not DATETO.Expression Is Nothing Then fd.DATETO = DATETO.Get(context)
    End Sub

End Class
End Namespace 
