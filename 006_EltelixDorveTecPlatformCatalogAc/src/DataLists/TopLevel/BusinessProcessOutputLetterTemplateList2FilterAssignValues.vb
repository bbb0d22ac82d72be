' Workflow activity that fills the status ID and output table key on the filter object used by the
' letter template list Load activity. Unbound arguments are skipped, so only the fields the
' workflow designer bound are written.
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
      "BusinessProcessOutputLetterTemplateList2 (Filter Assign Values)")>  _
  Public NotInheritable Class BusinessProcessOutputLetterTemplateList2FilterAssignValues
    Inherits BB.DataListFilterAssignValues(Of WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2FilterData)
    
    ''' <summary>
    ''' A bound expression may yield Nothing, which the nullable type lets through into the filter
    ''' field.
    ''' </summary>
    Public Property BUSINESSPROCESSSTATUSID() As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property BUSINESSPROCESSOUTPUTTABLEKEY() As InArgument(Of String)
    
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2FilterData)
      If (Not (Me.BUSINESSPROCESSSTATUSID.Expression) Is Nothing) Then
        fd.BUSINESSPROCESSSTATUSID = Me.BUSINESSPROCESSSTATUSID.Get(context)
      End If
      ' Checked separately from the status ID, so either field can be set alone without disturbing
      ' the other.
      If (Not (Me.BUSINESSPROCESSOUTPUTTABLEKEY.Expression) Is Nothing) Then
        fd.BUSINESSPROCESSOUTPUTTABLEKEY = Me.BUSINESSPROCESSOUTPUTTABLEKEY.Get(context)
      End If
    End Sub
  End Class
  
End Namespace
