' Defines a workflow activity that sets the rollback reason on a
' ConstituentDataReviewAddressDeleteDataFormData object. It copies its one argument only when an
' expression is bound to it.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentDataReviewRollback

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewAddressDeleteDataForm (Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentDataReviewAddressDeleteDataFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentDataReviewAddressDeleteDataFormData)

    ''' <summary>
    ''' The argument is nullable, so a bound expression that yields Nothing writes Nothing. An
    ''' unbound argument leaves the existing reason untouched.
    ''' </summary>
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentDataReviewAddressDeleteDataFormData)
        If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
            fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
        End If

    End Sub

End Class

End Namespace
