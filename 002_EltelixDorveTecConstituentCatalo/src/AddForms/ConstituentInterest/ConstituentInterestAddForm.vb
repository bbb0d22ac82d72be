' Workflow activity that loads the constituent interest add form and fills in its code and note
' from bound arguments. ExecuteDataFormLoad gets the form data through the web API client's
' LoadData. AssignValuesToFormData then copies only the arguments that have an expression bound,
' so unbound fields keep what the load returned.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInterest
  <Designer(GetType(AddFormDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInterestAddForm")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentInterestAddForm

    Inherits AddForm(Of ConstituentInterestAddFormData)

    ''' <summary>
    ''' Nullable, so a bound expression can yield Nothing, which clears the loaded code.
    ''' </summary>
    Public Property CONSTITUENTINTERESTCODEID As InArgument(Of Guid?)

    Public Property NOTE As InArgument(Of String)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInterestAddFormData
      ' Fully qualified because inside this class the bare name ConstituentInterestAddForm would
      ' mean this activity, not the web API client class that owns LoadData.
      Dim formData As ConstituentInterestAddFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest.ConstituentInterestAddForm.LoadData(provider, contextRecordId)
      Return formData
    End Function

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest.ConstituentInterestAddFormData)
      ' A bound argument always overwrites the field, so an expression that returns Nothing for
      ' NOTE sets fd.NOTE to Nothing instead of keeping the loaded note.
      If Not Me.CONSTITUENTINTERESTCODEID.Expression Is Nothing Then fd.CONSTITUENTINTERESTCODEID = Me.CONSTITUENTINTERESTCODEID.Get(context)
      If Not Me.NOTE.Expression Is Nothing Then fd.NOTE = Me.NOTE.Get(context)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a constituent interest."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Interest Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Interest"
      End Get
    End Property

  End Class

End Namespace
