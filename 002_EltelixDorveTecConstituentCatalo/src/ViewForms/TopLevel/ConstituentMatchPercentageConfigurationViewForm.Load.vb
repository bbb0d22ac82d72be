' Turns the duplicate-record match percentage settings view into a workflow activity.
' ExecuteDataFormLoad ignores the record ID and context, gives the service provider to LoadData
' and returns that call's typed data. The three catalog properties are fixed strings naming and
' describing the activity, and the record type is empty.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' View settings for matching duplicate records.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentMatchPercentageConfigurationViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class ConstituentMatchPercentageConfigurationViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituentMatchPercentageConfigurationViewFormData)

    ''' <summary>
    ''' Because recordId is not forwarded, every call with the same provider makes the identical
    ''' LoadData request.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituentMatchPercentageConfigurationViewFormData
      ' LoadData's result is returned with no change made in this method.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituentMatchPercentageConfigurationViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Match Percentage Configuration View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Repeats the class summary text exactly.
        Return "View settings for matching duplicate records."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Empty record type, in line with the load taking no record.
        Return ""
      End Get
    End Property
  End Class

End Namespace
