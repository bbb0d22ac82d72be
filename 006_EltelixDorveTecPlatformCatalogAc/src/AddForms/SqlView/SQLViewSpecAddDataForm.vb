' Workflow activity that, in one step, loads the form data for adding a SQL view spec and fills
' its single XML field from a bound workflow argument. ExecuteDataFormLoad supplies the data
' object and AssignValuesToFormData writes into it. The four overridden read-only properties
' return fixed catalog strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.SqlView

    ''' <summary>
    ''' Add a SQL View spec.
    ''' </summary>
    <Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SQLViewSpecAddDataForm")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SQLViewSpecAddDataForm
        Inherits AddForm(Of WebApiClient.AddForms.SqlView.SQLViewSpecAddDataFormData)

        Public Property SQLVIEWSPECXML As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.SqlView.SQLViewSpecAddDataFormData)
            ' The value is copied only when an expression is bound. If the argument is unbound,
            ' fd.SQLVIEWSPECXML keeps whatever it already held, such as a value from the load,
            ' instead of being cleared.
            If Me.SQLVIEWSPECXML.Expression IsNot Nothing Then fd.SQLVIEWSPECXML = Me.SQLVIEWSPECXML.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.SqlView.SQLViewSpecAddDataFormData
            ' Unlike the State and Task forms, this one does not forward contextRecordId. LoadData
            ' takes only the provider, which fits the empty context record type returned below.
            Return WebApiClient.AddForms.SqlView.SQLViewSpecAddDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "SQL View Spec Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add a SQL View spec"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Sql View"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
