' Defines a workflow activity for the selection edit form that both fetches a record and writes
' bound field values onto it. ExecuteDataFormLoad turns a record id into a
' SelectionEditDataFormData through the web API client. AssignValuesToFormData copies the four
' bound InArguments onto such an object. The three catalog spec properties describe the form with
' fixed text.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Selection

#End Region

#Region " SelectionEditDataForm "

Namespace EditForms.Selection
''' <summary>
''' Sealed activity typed on SelectionEditDataFormData. The Designer attribute selects the shared
''' edit form designer, and the toolbox attribute names an embedded icon resource and the label
''' shown in the toolbox.
''' </summary>
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SelectionEditDataForm")>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
Public NotInheritable Class SelectionEditDataForm
    Inherits EditForm(Of SelectionEditDataFormData)

#Region " Properties "

#Region " NAME "

    Public Property NAME As InArgument(Of System.String)

#End Region
#Region " DESCRIPTION "

    Public Property DESCRIPTION As InArgument(Of System.String)

#End Region
#Region " USEINQUERYDESIGNER "

    ''' <summary>
    ''' Nullable, so a bound expression can set the field to Nothing, which differs both from False
    ''' and from leaving the argument unbound.
    ''' </summary>
    Public Property USEINQUERYDESIGNER As InArgument(Of System.Nullable(Of System.Boolean))

#End Region
#Region " ACTIVE "

    Public Property ACTIVE As InArgument(Of System.Nullable(Of System.Boolean))

#End Region

#End Region

#Region " Methods "

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SelectionEditDataFormData)
        ' Only arguments with a bound expression are copied. An unbound one leaves whatever value
        ' fd already holds, while a bound one that evaluates to Nothing overwrites it with
        ' Nothing.
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If

        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

        If USEINQUERYDESIGNER.Expression IsNot Nothing Then
            fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
        End If

        If ACTIVE.Expression IsNot Nothing Then
            fd.ACTIVE = ACTIVE.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SelectionEditDataFormData
        ' Fully qualified because inside this class the bare name SelectionEditDataForm would
        ' resolve to the activity itself rather than the web API client class; the loaded object
        ' is returned as is.
        Dim fd As SelectionEditDataFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Selection.SelectionEditDataForm.LoadData(provider, recordId)
        Return fd
    End Function

#End Region

#Region " Catalog Spec Properties "

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Selection Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This edit form is used to edit the specified selection."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Selection"
        End Get
    End Property

#End Region

End Class

End Namespace
#End Region
