' Wraps the add form that makes a constituent selection from a map as four workflow activities:
' Load, Save, Assign Values, and one that combines loading with assigning. The load paths ask the
' web API client's LoadData for the form data object, using the service provider. The assign paths
' then copy any bound workflow arguments onto that object one field at a time. Each class reports
' the same catalog name, description and record type, so these strings are repeated four times and
' must be edited together.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports System.Activities

Namespace AddForms.Constituent

''' <summary>
''' Creates a selection of constituent records that are present on a map.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
            "ConstituentSelectionFromMapAddForm (Load)"), _
 System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentSelectionFromMapAddFormLoad
    Inherits AddFormLoad(Of ConstituentSelectionFromMapAddFormData)

    ''' <summary>
    ''' Hands the whole load to the web API client's LoadData and passes only the provider. The
    ''' returned form data therefore comes from the service and not from this activity's arguments.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSelectionFromMapAddFormData
        ' The Global qualifier is needed because this namespace declares its own class named
        ' ConstituentSelectionFromMapAddForm. Without it, that local class would hide the client
        ' type that owns LoadData.
        Dim result As ConstituentSelectionFromMapAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentSelectionFromMapAddForm.LoadData(provider)
        Return result
    End Function

    ''' <summary>
    ''' This name, and the description and record type below, match the strings in the Save, Assign
    ''' Values and combined activities word for word.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Selection From Map Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Creates a selection of constituent records that are present on a map."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Creates a selection of constituent records that are present on a map.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
            "ConstituentSelectionFromMapAddForm (Save)"), _
 System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ConstituentSelectionFromMapAddFormSave
    Inherits AddFormSave(Of ConstituentSelectionFromMapAddFormData)

    ''' <summary>
    ''' The Save activity holds only spec metadata here, with no load or assign logic of its own.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Selection From Map Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Creates a selection of constituent records that are present on a map."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Creates a selection of constituent records that are present on a map.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                "ConstituentSelectionFromMapAddForm (Assign Values)")> _
Public NotInheritable Class ConstituentSelectionFromMapAddFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentSelectionFromMapAddFormData)

    ''' <summary>
    ''' Copied onto the form data's NAME only when an expression is bound to it.
    ''' </summary>
    Public Property NAME As InArgument(Of System.String)

    Public Property DESCRIPTION As InArgument(Of System.String)

    ''' <summary>
    ''' Declared as a nullable Boolean, so a bound expression can yield no value. Such a binding
    ''' still overwrites the field with Nothing rather than leaving it alone.
    ''' </summary>
    Public Property USEINQUERYDESIGNER As InArgument(Of System.Boolean?)

    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Boolean?)

    ''' <summary>
    ''' Copies only arguments that have an expression bound. An unbound argument leaves the loaded
    ''' value in place, while a bound one replaces it even when it evaluates to Nothing. For
    ''' example, if only NAME is bound to "Donors", fd.NAME becomes "Donors" and DESCRIPTION,
    ''' USEINQUERYDESIGNER and OVERWRITEOUTPUTIDSET keep whatever LoadData returned. The checks read
    ''' Expression on each property, so each InArgument property itself must be set.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentSelectionFromMapAddFormData)
        If Not (NAME.Expression Is Nothing) Then fd.NAME = NAME.Get(context)
        If Not (DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)
        If Not (USEINQUERYDESIGNER.Expression Is Nothing) Then fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
        If Not (OVERWRITEOUTPUTIDSET.Expression Is Nothing) Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
    End Sub
End Class


''' <summary>
''' Creates a selection of constituent records that are present on a map.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
           "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
           "ConstituentSelectionFromMapAddForm"), _
System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class ConstituentSelectionFromMapAddForm
    Inherits AddForm(Of ConstituentSelectionFromMapAddFormData)

    ''' <summary>
    ''' Carries the same four inputs as the Assign Values activity, so the combined activity can
    ''' fill the same fields.
    ''' </summary>
    Public Property NAME As InArgument(Of System.String)

    Public Property DESCRIPTION As InArgument(Of System.String)

    Public Property USEINQUERYDESIGNER As InArgument(Of System.Boolean?)

    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Boolean?)

    ''' <summary>
    ''' Same rule as the Assign Values activity: only bound arguments are copied. Keep the two
    ''' bodies identical so that a field added to one is also added to the other.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentSelectionFromMapAddFormData)
        If Not (NAME.Expression Is Nothing) Then fd.NAME = NAME.Get(context)
        If Not (DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)
        If Not (USEINQUERYDESIGNER.Expression Is Nothing) Then fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
        If Not (OVERWRITEOUTPUTIDSET.Expression Is Nothing) Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
    End Sub

    ''' <summary>
    ''' Same load call as the Load activity. It needs the Global qualifier for the same reason,
    ''' since this class's own name would otherwise hide the client type.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSelectionFromMapAddFormData
        Dim result As ConstituentSelectionFromMapAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentSelectionFromMapAddForm.LoadData(provider)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Selection From Map Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Creates a selection of constituent records that are present on a map."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class

End Namespace
