' Copies workflow input arguments onto a ZipCityStateImportAddFormData object. The
' AssignValuesToFormData override receives the activity context and the form data object from its
' caller. It then reads each of the three string arguments into the field of the same name. An
' argument is read only when it has an expression bound, so each field is set independently of the
' others.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState


Namespace AddForms.ZipCityState

    ''' <summary>
    ''' Assign values to the add form's fields
    ''' </summary>
    ''' <remarks></remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ZipCityStateImportAddForm (Assign Values)")> _
    Public NotInheritable Class ZipCityStateImportAddFormAssignValues
        Inherits FormDataAssignValues(Of ZipCityStateImportAddFormData)

        ''' <summary>
        ''' Assign the values from the layout elements to the data form
        ''' </summary>
        ''' <param name="context">the activity context</param>
        ''' <param name="fd">the data form to assign</param>
        ''' <remarks></remarks>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ZipCityStateImportAddFormData)
            ' An argument with no bound expression is skipped, so fd.FILENAME keeps the value it
            ' already held instead of being assigned from an empty argument.
            If Not (Me.FILENAME.Expression Is Nothing) Then
                fd.FILENAME = Me.FILENAME.Get(context)
            End If
            ' DISPLAYFILENAME follows the same rule: it is assigned only when bound, regardless of
            ' whether FILENAME was set.
            If Not (Me.DISPLAYFILENAME.Expression Is Nothing) Then
                fd.DISPLAYFILENAME = Me.DISPLAYFILENAME.Get(context)
            End If
            ' WEBFILENAME follows the same rule, so any subset of the three fields can be
            ' overwritten in one call.
            If Not (Me.WEBFILENAME.Expression Is Nothing) Then
                fd.WEBFILENAME = Me.WEBFILENAME.Get(context)
            End If
        End Sub


        ''' <summary>
        ''' Layout elements
        ''' </summary>
        ''' <remarks></remarks>
#Region "Layout Elements"
        ''' <summary>
        ''' These three InArgument properties are the only inputs the override reads, and each maps
        ''' one-to-one onto a form data field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
           Public Property FILENAME() As InArgument(Of String)
        <System.Diagnostics.DebuggerNonUserCode()> _
           Public Property DISPLAYFILENAME() As InArgument(Of String)
        <System.Diagnostics.DebuggerNonUserCode()> _
           Public Property WEBFILENAME() As InArgument(Of String)
#End Region

    End Class
End Namespace
