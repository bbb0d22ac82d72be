' Workflow activity that copies a business process status ID and an output table key into the
' filter-data object that the label template list Load activity consumes. Each field is set only
' when its argument has a bound expression.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports BB = Eltelix.DorveTec.Workflow.CatalogActivities
Imports WC = Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel
    
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
  <BB.ActivityToolboxInfoAttribute(GetType(BB.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",  _
      "BusinessProcessOutputLabelTemplateList2 (Filter Assign Values)")>  _
  Public NotInheritable Class BusinessProcessOutputLabelTemplateList2FilterAssignValues
    Inherits BB.DataListFilterAssignValues(Of WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2FilterData)
    
    ''' <summary>
    ''' Nullable Guid, so a bound expression that yields Nothing clears the field.
    ''' </summary>
    Public Property BUSINESSPROCESSSTATUSID() As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property BUSINESSPROCESSOUTPUTTABLEKEY() As InArgument(Of String)
    
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2FilterData)
      If (Not (Me.BUSINESSPROCESSSTATUSID.Expression) Is Nothing) Then
        fd.BUSINESSPROCESSSTATUSID = Me.BUSINESSPROCESSSTATUSID.Get(context)
      End If
      ' The two checks are independent. Binding only the table key leaves the status ID field
      ' untouched, and the same holds the other way round.
      If (Not (Me.BUSINESSPROCESSOUTPUTTABLEKEY.Expression) Is Nothing) Then
        fd.BUSINESSPROCESSOUTPUTTABLEKEY = Me.BUSINESSPROCESSOUTPUTTABLEKEY.Get(context)
      End If
    End Sub
  End Class
  
End Namespace
