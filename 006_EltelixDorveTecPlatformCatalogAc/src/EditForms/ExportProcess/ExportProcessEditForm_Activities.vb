' Lets a workflow fill an ExportProcessEditFormData object from input arguments, either on its own
' through ExportProcessEditFormAssignValues or inside ExportProcessEditForm, which also loads the
' record and returns catalog strings. Both classes declare the same seven arguments and copy them
' with the same rule: only arguments bound to an expression are copied. A field added to one class
' therefore needs the same property and If block in the other. Everything between the #If and #End
' If is compiled only when BB_CODEGEN_PENDING is not defined.
#If Not BB_CODEGEN_PENDING Then

  Option Explicit On 
  Option Strict On
  Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ExportProcess
  
  Namespace EditForms.ExportProcess
'''<summary>
'''Edit form activity used to set values for ExportProcessEditFormData.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ExportProcessEditForm (Assign Values)")>  _
Public NotInheritable Class ExportProcessEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ExportProcessEditFormData)

    ''' <summary>
    ''' The CA1811 suppression on this argument and on each one below only silences that
    ''' code-analysis rule and has no effect at run time.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property ADHOCQUERYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SMARTQUERYINSTANCEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' The brackets are escape syntax only; the property is still NAME and pairs with fd.NAME
    ''' below.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property [NAME] As System.Activities.InArgument(Of System.String)

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property DESCRIPTION As System.Activities.InArgument(Of System.String)

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property EXPORTDEFINITIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' AssignValuesToFormData.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="fd">ExportProcessEditFormData (required).</param>
    ''' <remarks>ExportProcessEditFormData.</remarks>
    Protected Overrides Sub AssignValuesToFormData( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal fd As ExportProcessEditFormData)

        ' An argument left unbound has no Expression, so its field on fd is skipped and keeps the
        ' value it already had; if only NAME and SITEID are bound, those two fields change and the
        ' other five stay as they were.
        If ADHOCQUERYID.Expression IsNot Nothing Then
            ' A bound expression that evaluates to Nothing is still copied and clears the
            ' Nullable(Of Guid) field, so binding an argument to Nothing is not the same as
            ' leaving it unbound.
            fd.ADHOCQUERYID = ADHOCQUERYID.Get(context)
        End If
        If SMARTQUERYINSTANCEID.Expression IsNot Nothing Then
            fd.SMARTQUERYINSTANCEID = SMARTQUERYINSTANCEID.Get(context)
        End If
        ' With Option Strict On, the String from the argument must assign to fd.NAME without an
        ' implicit narrowing conversion, or the file will not build.
        If [NAME].Expression IsNot Nothing Then
            fd.NAME = [NAME].Get(context)
        End If
        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
        If SELECTIONID.Expression IsNot Nothing Then
            fd.SELECTIONID = SELECTIONID.Get(context)
        End If
        If EXPORTDEFINITIONID.Expression IsNot Nothing Then
            fd.EXPORTDEFINITIONID = EXPORTDEFINITIONID.Get(context)
        End If
        ' The checks run in declaration order, but each one writes a different field, so their
        ' order does not affect the result.
        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If

    End Sub

End Class

'''<summary>
'''Edit form activity for ExportProcessEditForm.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessEditForm"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
Public NotInheritable Class ExportProcessEditForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ExportProcessEditFormData)

    ''' <summary>
    ''' These seven arguments repeat the ones on ExportProcessEditFormAssignValues, with the same
    ''' names and types, so either activity can set the same fields.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property ADHOCQUERYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SMARTQUERYINSTANCEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property [NAME] As System.Activities.InArgument(Of System.String)

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property DESCRIPTION As System.Activities.InArgument(Of System.String)

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property EXPORTDEFINITIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' AssignValuesToFormData.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="fd">ExportProcessEditFormData (required).</param>
    ''' <remarks>ExportProcessEditFormData.</remarks>
    Protected Overrides Sub AssignValuesToFormData( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal fd As ExportProcessEditFormData)

        ' The copy follows the same bound-only rule as the assign-values class; for example, if
        ' ADHOCQUERYID is bound but SMARTQUERYINSTANCEID is not, fd gets the new ADHOCQUERYID and
        ' keeps its current SMARTQUERYINSTANCEID.
        If ADHOCQUERYID.Expression IsNot Nothing Then
            fd.ADHOCQUERYID = ADHOCQUERYID.Get(context)
        End If
        If SMARTQUERYINSTANCEID.Expression IsNot Nothing Then
            fd.SMARTQUERYINSTANCEID = SMARTQUERYINSTANCEID.Get(context)
        End If
        If [NAME].Expression IsNot Nothing Then
            fd.NAME = [NAME].Get(context)
        End If
        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
        If SELECTIONID.Expression IsNot Nothing Then
            fd.SELECTIONID = SELECTIONID.Get(context)
        End If
        If EXPORTDEFINITIONID.Expression IsNot Nothing Then
            fd.EXPORTDEFINITIONID = EXPORTDEFINITIONID.Get(context)
        End If
        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Loads data.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="provider">Service provider (required).</param>
    ''' <param name="recordId">Record ID (required).</param>
    ''' <returns>ExportProcessEditFormData instance.</returns>
    ''' <remarks>Loads record data.</remarks>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
        ByVal recordId As System.String) As ExportProcessEditFormData

        ' Passes the provider and record ID straight to the WebApiClient
        ' ExportProcessEditForm.LoadData and returns its result unchanged. The Global-qualified
        ' name is needed because, inside this class, the simple name ExportProcessEditForm would
        ' resolve to this activity.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ExportProcess.ExportProcessEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The catalog properties return fixed strings; none depends on the record, the provider or the
    ''' context.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Export Process Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits an export process."
        End Get
    End Property

    ''' <summary>
    ''' All three values are plain literals, so every call returns the same result.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

End Class
End Namespace

#End If
