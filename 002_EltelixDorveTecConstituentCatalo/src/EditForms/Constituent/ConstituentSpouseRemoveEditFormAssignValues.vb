' Writes the same five optional spouse-removal arguments onto a form data object that the
' inherited FormDataAssignValues behaviour supplies. Unlike the edit-form activity, it loads
' nothing. It only changes the fields whose arguments are bound.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace EditForms.Constituent
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSpouseRemoveEditForm (Assign Values)")>
    Public NotInheritable Class ConstituentSpouseRemoveEditFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentSpouseRemoveEditFormData)


        ''' <summary>
        ''' Each argument is nullable so that a bound expression can clear its field by giving
        ''' Nothing.
        ''' </summary>
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property REMOVEDATE As InArgument(Of Nullable(Of Date))

        Public Property DISSOLVE As InArgument(Of Nullable(Of Boolean))

        Public Property DISSOLVEREASONCODEID As InArgument(Of Nullable(Of Guid))


        ''' <summary>
        ''' This matches the edit-form activity's mapping field for field, so the two must be
        ''' changed together to keep them alike.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext,
                                                    fd As ConstituentSpouseRemoveEditFormData)


            ' Only bound arguments are read. An unbound argument leaves its field as it was, and
            ' one bound to Nothing sets the field to Nothing.
            If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            End If

            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            End If

            If REMOVEDATE.Expression IsNot Nothing Then
                fd.REMOVEDATE = REMOVEDATE.Get(context)
            End If

            If DISSOLVE.Expression IsNot Nothing Then
                fd.DISSOLVE = DISSOLVE.Get(context)
            End If

            If DISSOLVEREASONCODEID.Expression IsNot Nothing Then
                fd.DISSOLVEREASONCODEID = DISSOLVEREASONCODEID.Get(context)
            End If

        End Sub
    End Class
End Namespace
