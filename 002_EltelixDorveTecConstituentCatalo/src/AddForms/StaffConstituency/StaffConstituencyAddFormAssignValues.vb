' Workflow activity that sets DATEFROM and DATETO on an existing staff constituency add form data
' object, with no load or save. Its copying matches the full add form activity: each date is
' written only when its argument is bound in the workflow.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.StaffConstituency
Imports Eltelix.DorveTec.Application
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.Server
Imports System.Activities

Namespace AddForms.StaffConstituency

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StaffConstituencyAddForm (Assign Values)")> Public NotInheritable Class StaffConstituencyAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of StaffConstituencyAddFormData)

        Public Property DATEFROM() As InArgument(Of Nullable(Of DateTime))

        Public Property DATETO() As InArgument(Of Nullable(Of DateTime))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As StaffConstituencyAddFormData)

            ' The two dates are assigned independently, so binding only DATETO leaves DATEFROM as
            ' fd already had it.
            If Not(DATEFROM.Expression Is Nothing) Then
                fd.DATEFROM = DATEFROM.Get(context)
            End If

            If Not(DATETO.Expression Is Nothing) Then
                fd.DATETO = DATETO.Get(context)
            End If
        End Sub

	End Class
End Namespace
