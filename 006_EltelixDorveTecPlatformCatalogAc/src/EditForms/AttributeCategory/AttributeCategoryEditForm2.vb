' Workflow activities for the attribute category edit form. One activity loads a record through
' the web API client and also fills its form data from bound workflow arguments; the other only
' fills the data. Both copy the same three fields under the same rule: a field is written only
' when its argument is bound. The base classes decide when these protected overrides run.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.AttributeCategory

  ''' <summary>
  ''' The Designer attribute picks the editing surface. The toolbox attribute names the embedded
  ''' icon resource and the label shown in the toolbox.
  ''' </summary>
  <Designer(GetType(EditFormDesigner)),
   CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeCategoryEditForm2")> _
  Public NotInheritable Class AttributeCategoryEditForm2
    Inherits EditForm(Of AttributeCategoryEditForm2Data)

    ''' <summary>
    ''' Each argument mirrors a field of the form data. The nullable Guid types let a bound
    ''' expression clear an ID by yielding Nothing.
    ''' </summary>
    Public Property NAME() As InArgument(Of String)
    Public Property ATTRIBUTEGROUPCODEID() As InArgument(Of Guid?)
    Public Property CONSTITUENTSEARCHLISTCATALOGID() As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As AttributeCategoryEditForm2Data)
      ' Checking Expression tells an unbound argument apart from one bound to Nothing: an unbound
      ' argument leaves the loaded value as it was, while one bound to Nothing clears it. For
      ' example, with only NAME bound to "Red", fd.NAME becomes "Red" and both IDs keep their
      ' loaded values.
      If Nothing IsNot Me.NAME.Expression Then
        fd.NAME = Me.NAME.Get(context)
      End If
      If Nothing IsNot Me.ATTRIBUTEGROUPCODEID.Expression Then
        fd.ATTRIBUTEGROUPCODEID = Me.ATTRIBUTEGROUPCODEID.Get(context)
      End If
      If Nothing IsNot Me.CONSTITUENTSEARCHLISTCATALOGID.Expression Then
        fd.CONSTITUENTSEARCHLISTCATALOGID = Me.CONSTITUENTSEARCHLISTCATALOGID.Get(context)
      End If
    End Sub

    'Function that is called when the form data needs to be loaded back into the form.
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AttributeCategoryEditForm2Data
      ' The full Global path is needed because this activity class has the same short name as the
      ' client class. The workflow context is not read; the record is fetched by recordId through
      ' the provider.
      Dim returnValue As AttributeCategoryEditForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditForm2.LoadData(provider, recordId)

      Return returnValue
    End Function

#Region " Codegen "
    ''' <summary>
    ''' These three strings are the spec metadata this activity reports; the assign-only class below
    ''' reports none.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Attribute Category Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Dataform for editting an attribute category"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Attribute Category"
      End Get
    End Property

#End Region ' Codegen

  End Class

  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AttributeCategoryEditForm2 (Assign Values)")> _
  Public NotInheritable Class AttributeCategoryEditForm2AssignValues
    Inherits FormDataAssignValues(Of AttributeCategoryEditForm2Data)

    Public Property NAME() As InArgument(Of String)
    Public Property ATTRIBUTEGROUPCODEID() As InArgument(Of Guid?)
    Public Property CONSTITUENTSEARCHLISTCATALOGID() As InArgument(Of Guid?)

    ''' <summary>
    ''' This is the same copy rule as in the combined activity above, so keep the two in step when a
    ''' field is added or both will not fill it.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As AttributeCategoryEditForm2Data)
      If Nothing IsNot Me.NAME.Expression Then
        fd.NAME = Me.NAME.Get(context)
      End If
      If Nothing IsNot Me.ATTRIBUTEGROUPCODEID.Expression Then
        fd.ATTRIBUTEGROUPCODEID = Me.ATTRIBUTEGROUPCODEID.Get(context)
      End If
      If Nothing IsNot Me.CONSTITUENTSEARCHLISTCATALOGID.Expression Then
        fd.CONSTITUENTSEARCHLISTCATALOGID = Me.CONSTITUENTSEARCHLISTCATALOGID.Get(context)
      End If
    End Sub

  End Class
End Namespace
