' Workflow activity that copies bound input arguments into a filter-data object. The object is the
' same type that the export preview list Load activity accepts through its FilterData argument.
' The base class hands the object to AssignValuesToFilterData, which writes only the fields whose
' argument is bound.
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
      "BusinessProcessExportMultipleFilesPreviewList (Filter Assign Values)")>  _
  Public NotInheritable Class BusinessProcessExportMultipleFilesPreviewListFilterAssignValues
    Inherits BB.DataListFilterAssignValues(Of WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListFilterData)
    
    ''' <summary>
    ''' Nullable, so a bound expression that yields Nothing writes Nothing into the field instead of
    ''' an empty Guid.
    ''' </summary>
    Public Property BUSINESSPROCESSSTATUSID() As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property TABLEKEY() As InArgument(Of String)
    
    Public Property COLUMNNAME() As InArgument(Of String)
    
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListFilterData)
      ' An argument left unbound in the designer has no Expression. Skipping it keeps whatever the
      ' filter field already held instead of overwriting it with a default.
      If (Not (Me.BUSINESSPROCESSSTATUSID.Expression) Is Nothing) Then
        fd.BUSINESSPROCESSSTATUSID = Me.BUSINESSPROCESSSTATUSID.Get(context)
      End If
      If (Not (Me.TABLEKEY.Expression) Is Nothing) Then
        fd.TABLEKEY = Me.TABLEKEY.Get(context)
      End If
      If (Not (Me.COLUMNNAME.Expression) Is Nothing) Then
        fd.COLUMNNAME = Me.COLUMNNAME.Get(context)
      End If
    End Sub
  End Class
  
End Namespace
