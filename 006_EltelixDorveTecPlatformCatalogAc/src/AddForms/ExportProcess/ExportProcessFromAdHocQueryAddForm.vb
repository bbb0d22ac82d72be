' Builds the add-form data for an export process whose context record is an ad-hoc query, inside a
' workflow. ExecuteDataFormLoad gets the form's starting data from the web API client.
' AssignValuesToFormData copies NAME, DESCRIPTION and SITEID into that data, but only for
' arguments bound to an expression. Unbound arguments leave their field unchanged. The base
' AddForm decides when each of the two methods runs. The four catalog spec properties return fixed
' strings that identify and describe the spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess

Namespace AddForms.ExportProcess

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessFromAdHocQueryAddForm"), Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ExportProcessFromAdHocQueryAddForm
        Inherits AddForm(Of ExportProcessFromAdHocQueryAddFormData)

        Public Property NAME() As InArgument(Of String)
        Public Property DESCRIPTION() As InArgument(Of String)
        ''' <summary>
        ''' SITEID is a nullable Guid. A bound expression that evaluates to Nothing is still
        ''' assigned, which clears the field rather than leaving it alone.
        ''' </summary>
        Public Property SITEID() As InArgument(Of System.Nullable(Of System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ExportProcessFromAdHocQueryAddFormData)
            ' An argument with no Expression was never bound. Skipping it keeps the field's
            ' current value instead of replacing it with whatever Get would return for an unbound
            ' argument.
            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If
            If DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If
            If SITEID.Expression IsNot Nothing Then
                fd.SITEID = SITEID.Get(context)
            End If
        End Sub
        ''' <summary>
        ''' The context record ID, an ad-hoc query per CatalogSpecContextRecordType, goes to the
        ''' client's LoadData unchanged as a string. The activity context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ExportProcessFromAdHocQueryAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromAdHocQueryAddForm.LoadData(provider, contextRecordId)
        End Function
        ''' <summary>
        ''' These four strings are the same as those in ExportProcessFromAdHocQueryAddFormSave.
        ''' Change both together if the spec text changes.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Export Process From Ad-hoc Query Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds an export process from an existing ad-hoc query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Export Process"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Ad-hoc Query"
            End Get
        End Property
    End Class
End Namespace
