' Workflow activity that edits a constituent's name format in a single step. ExecuteDataFormLoad
' fetches the current form data for a record ID, and AssignValuesToFormData overlays only the
' arguments that have bound expressions. The same load call, the same six arguments and the same
' spec strings also appear split across ConstituentNameFormatEditFormLoad,
' ConstituentNameFormatEditFormAssignValues and ConstituentNameFormatEditFormSave. Keeping the
' versions alike requires editing all four files.
Option Strict Off
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormat

Namespace EditForms.NameFormat
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.System.ComponentModel.Designer(GetType(EditFormDesigner))> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNameFormatEditForm")> _
Public NotInheritable Class ConstituentNameFormatEditForm
    Inherits EditForm(Of ConstituentNameFormatEditFormData)

    Public Property NAMEFORMATFUNCTIONID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property NAMEFORMATTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' A Nullable Boolean holds True, False or Nothing. A bound expression that yields Nothing
    ''' writes Nothing, not False.
    ''' </summary>
    Public Property PRIMARYADDRESSEE As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property PRIMARYSALUTATION As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property CUSTOMNAME As InArgument(Of String)

    Public Property SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As ConstituentNameFormatEditFormData)
        ' An unbound argument has a null Expression and leaves the loaded field untouched. For
        ' example, binding only CUSTOMNAME changes that one field and keeps the other five as
        ' loaded.
        If (Not (Me.NAMEFORMATFUNCTIONID.Expression) is Nothing) 
            fd.NAMEFORMATFUNCTIONID = Me.NAMEFORMATFUNCTIONID.Get(context)

        End If

        If (Not (Me.NAMEFORMATTYPECODEID.Expression) is Nothing) 
            fd.NAMEFORMATTYPECODEID = Me.NAMEFORMATTYPECODEID.Get(context)

        End If

        If (Not (Me.PRIMARYADDRESSEE.Expression) is Nothing) 
            fd.PRIMARYADDRESSEE = Me.PRIMARYADDRESSEE.Get(context)

        End If

        If (Not (Me.PRIMARYSALUTATION.Expression) is Nothing) 
            fd.PRIMARYSALUTATION = Me.PRIMARYSALUTATION.Get(context)

        End If

        If (Not (Me.CUSTOMNAME.Expression) is Nothing) 
            fd.CUSTOMNAME = Me.CUSTOMNAME.Get(context)

        End If

        If (Not (Me.SITEID.Expression) is Nothing) 
            fd.SITEID = Me.SITEID.Get(context)

        End If

    End Sub

    ''' <summary>
    ''' Calls the same client method, ConstituentNameFormatEditForm.LoadData, that the Load activity
    ''' calls, and returns its data unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentNameFormatEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormat.ConstituentNameFormatEditForm.LoadData(provider, recordId)
    End Function


#Region "Code Snippet copied from template"

    ''' <summary>
    ''' The name, description and record type match the strings in ConstituentNameFormatEditFormLoad
    ''' and ConstituentNameFormatEditFormSave.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Name Format Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform edits a constituent's name format."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Name Format"
        End Get
    End Property

#End Region


End Class
End Namespace
