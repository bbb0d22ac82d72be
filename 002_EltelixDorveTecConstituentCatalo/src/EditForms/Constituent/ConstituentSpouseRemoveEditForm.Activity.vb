' A workflow activity that gets the spouse-removal edit form data for a record and then overwrites
' parts of it with values passed in through five optional workflow arguments. ExecuteDataFormLoad
' fetches the current data through the web-service client's LoadData, using the provider and
' record id it is given. AssignValuesToFormData copies an argument onto that data only when the
' argument is bound to an expression. An argument left unbound keeps the value that was loaded for
' its field. The catalog properties return fixed strings that name the form spec and its record
' type to the inherited EditForm behaviour.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Namespace EditForms.Constituent
    ''' <summary>
    ''' This dataform template is used to remove a spouse.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentSpouseRemoveEditForm")>
    <Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentSpouseRemoveEditForm
        Inherits EditForm(Of ConstituentSpouseRemoveEditFormData)


        ''' <summary>
        ''' Each argument is nullable, so a bound expression can give Nothing, and Nothing is then
        ''' written to the matching form field.
        ''' </summary>
        Public Overloads Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Overloads Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Overloads Property REMOVEDATE As InArgument(Of Nullable(Of Date))

        Public Overloads Property DISSOLVE As InArgument(Of Nullable(Of Boolean))

        Public Overloads Property DISSOLVEREASONCODEID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext,
                                                fd As ConstituentSpouseRemoveEditFormData)

            ' The Expression test separates an unbound argument from one bound to Nothing. An
            ' unbound argument skips the field, while one bound to Nothing clears it. For example,
            ' if only REMOVEDATE is bound, only fd.REMOVEDATE changes and the other four fields
            ' keep their loaded values.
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
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext,
                                                     provider As DorveTecWebServiceProvider,
                                                     recordId As String) As ConstituentSpouseRemoveEditFormData

            ' The full path is needed because this activity class has the same name as the client
            ' class. Inside the class, an unqualified ConstituentSpouseRemoveEditForm would mean
            ' the activity itself.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentSpouseRemoveEditForm.LoadData(provider, recordId)


        End Function

        ''' <summary>
        ''' These strings identify the catalog spec this activity stands for, so they are fixed
        ''' rather than computed.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Spouse Remove Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to remove a spouse."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
