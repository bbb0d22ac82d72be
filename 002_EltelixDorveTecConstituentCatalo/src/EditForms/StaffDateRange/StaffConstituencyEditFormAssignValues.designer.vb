Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.StaffDateRange
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.StaffDateRange

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StaffConstituencyEditForm (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StaffConstituencyEditFormAssignValues
        Inherits FormDataAssignValues(Of StaffConstituencyEditFormData)

        Public Property DATEFROM() As InArgument(Of DateTime?)

        Public Property DATETO() As InArgument(Of DateTime?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As StaffConstituencyEditFormData)
            If (Me.DATEFROM.Expression IsNot Nothing) Then
                fd.DATEFROM = Me.DATEFROM.Get(context)
            End If
            If (Me.DATETO.Expression IsNot Nothing) Then
                fd.DATETO = Me.DATETO.Get(context)
            End If
        End Sub
    End Class
End Namespace
