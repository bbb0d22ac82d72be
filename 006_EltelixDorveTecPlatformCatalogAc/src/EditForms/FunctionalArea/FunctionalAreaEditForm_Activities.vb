' Wraps FunctionalAreaEditFormData in four workflow activities: save, load, an assign-values
' activity that copies only the FUNCTIONALAREASPECXML argument onto a form data object, and an
' edit-form activity that combines that copy with loading. The load and edit-form activities get
' the record the same way, by calling the WebApiClient FunctionalAreaEditForm.LoadData with the
' provider and record ID they are given. The save, load and edit-form classes each return the same
' three catalog strings. The file is compiled only when BB_CODEGEN_PENDING is not defined.
#If Not BB_CODEGEN_PENDING Then

  Option Explicit On 
  Option Strict On
  Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.FunctionalArea
  Namespace EditForms.FunctionalArea
'''<summary>
'''EditFormSave activity used to save edit form data for FunctionalAreaEditFormData.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FunctionalAreaEditForm (Save)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
Public NotInheritable Class FunctionalAreaEditFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of FunctionalAreaEditFormData)

    ''' <summary>
    ''' The save activity adds nothing beyond these strings; everything else it does is inherited
    ''' from EditFormSave(Of FunctionalAreaEditFormData).
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' This text matches CatalogSpecName in the load and edit-form classes below, so
            ' editing only one copy makes the activities disagree.
            Return "Functional Area Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits functional area properties."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Functional Area"
        End Get
    End Property

End Class

'''<summary>
'''EditFormLoad activity used to load dataform data.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FunctionalAreaEditForm (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
Public NotInheritable Class FunctionalAreaEditFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of FunctionalAreaEditFormData)

    ''' <summary>
    ''' Loads data.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="provider">Service provider (required).</param>
    ''' <param name="recordId">Record ID (required).</param>
    ''' <returns>FunctionalAreaEditFormData instance.</returns>
    ''' <remarks>Loads record data.</remarks>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
        ByVal recordId As System.String) As FunctionalAreaEditFormData

        ' Returns the LoadData result as is, with no check or change, so any exception that call
        ' raises passes out of this method.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.FunctionalArea.FunctionalAreaEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' These are the same three fixed strings as in the save class; they do not depend on recordId
    ''' or the provider.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Functional Area Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits functional area properties."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Functional Area"
        End Get
    End Property

End Class

'''<summary>
'''Edit form activity used to set values for FunctionalAreaEditFormData.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FunctionalAreaEditForm (Assign Values)")>  _
Public NotInheritable Class FunctionalAreaEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of FunctionalAreaEditFormData)

    ''' <summary>
    ''' This is the only argument the form accepts; as a String it is copied as is, with no XML
    ''' parsing or validation in this class.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property FUNCTIONALAREASPECXML As System.Activities.InArgument(Of System.String)

    ''' <summary>
    ''' AssignValuesToFormData.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="fd">FunctionalAreaEditFormData (required).</param>
    ''' <remarks>FunctionalAreaEditFormData.</remarks>
    Protected Overrides Sub AssignValuesToFormData( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal fd As FunctionalAreaEditFormData)

        ' When FUNCTIONALAREASPECXML has no Expression bound, fd.FUNCTIONALAREASPECXML is left as
        ' it was, so an unbound argument never blanks existing XML.
        If FUNCTIONALAREASPECXML.Expression IsNot Nothing Then
            ' A bound expression is evaluated at this point; if it yields Nothing or an empty
            ' string, that value replaces the field.
            fd.FUNCTIONALAREASPECXML = FUNCTIONALAREASPECXML.Get(context)
        End If

    End Sub

End Class

'''<summary>
'''Edit form activity for FunctionalAreaEditForm.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FunctionalAreaEditForm"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
Public NotInheritable Class FunctionalAreaEditForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of FunctionalAreaEditFormData)

    ''' <summary>
    ''' This argument is declared the same way as the one on FunctionalAreaEditFormAssignValues;
    ''' both must keep the same type so each can assign into fd.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property FUNCTIONALAREASPECXML As System.Activities.InArgument(Of System.String)

    ''' <summary>
    ''' AssignValuesToFormData.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="fd">FunctionalAreaEditFormData (required).</param>
    ''' <remarks>FunctionalAreaEditFormData.</remarks>
    Protected Overrides Sub AssignValuesToFormData( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal fd As FunctionalAreaEditFormData)

        ' The same bound-only rule applies here; for example, an unbound argument leaves fd
        ' holding the XML it already had.
        If FUNCTIONALAREASPECXML.Expression IsNot Nothing Then
            fd.FUNCTIONALAREASPECXML = FUNCTIONALAREASPECXML.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Loads data.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="provider">Service provider (required).</param>
    ''' <param name="recordId">Record ID (required).</param>
    ''' <returns>FunctionalAreaEditFormData instance.</returns>
    ''' <remarks>Loads record data.</remarks>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
        ByVal recordId As System.String) As FunctionalAreaEditFormData

        ' The name is Global-qualified because, inside this class, the simple name
        ' FunctionalAreaEditForm would refer to this activity rather than to the WebApiClient type
        ' that has LoadData.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.FunctionalArea.FunctionalAreaEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' This is the third copy of the catalog strings in this file; all three classes must be edited
    ''' together to keep them equal.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Functional Area Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits functional area properties."
        End Get
    End Property

    ''' <summary>
    ''' The record type "Functional Area" is the same in all three classes, as are the name and
    ''' description.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Functional Area"
        End Get
    End Property

End Class
End Namespace

#End If
