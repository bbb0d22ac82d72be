' Provides four workflow activities for the constituent interest edit form, compiled only when
' NET_40_REFLECTION_BUG is not defined. The Load activity fetches ConstituentInterestEditFormData
' for a record ID through the web service provider. The Assign Values activity writes the bound
' CONSTITUENTINTERESTCODEID and NOTE arguments onto that data. The Save activity holds only
' catalog metadata and leaves its work to the EditFormSave base class, while the combined
' ConstituentInterestEditForm activity does both the load and the assignment. All four share one
' data class, and the three that report catalog metadata return identical name, description and
' record type strings.
#If Not NET_40_REFLECTION_BUG Then
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInterest
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentInterest
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(EditFormSaveDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
   "ConstituentInterestEditForm (Save)")> _
  Public NotInheritable Class ConstituentInterestEditFormSave
  Inherits EditFormSave(Of ConstituentInterestEditFormData)

    ''' <summary>
    ''' These fixed catalog strings are repeated exactly in the Load class and the combined class
    ''' below, so editing one of them means making the same edit in the other two places.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Interest Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit constituent interest records."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Interest"
      End Get
    End Property
  End Class 'ConstituentInterestEditFormSave
End Namespace

Namespace EditForms.ConstituentInterest
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
   "ConstituentInterestEditForm (Load)")> _
  <Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class ConstituentInterestEditFormLoad
    Inherits EditFormLoad(Of ConstituentInterestEditFormData)

    ''' <summary>
    ''' This delegates to the client's shared LoadData. The Global-qualified name is required
    ''' because this namespace also declares a ConstituentInterestEditForm class, and a bare
    ''' reference would resolve to that activity class instead of the client class.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInterestEditFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInterest.ConstituentInterestEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Interest Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit constituent interest records."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Interest"
      End Get
    End Property
  End Class
End Namespace

Namespace EditForms.ConstituentInterest
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
   "ConstituentInterestEditForm (Assign Values)")> _
  Public NotInheritable Class ConstituentInterestEditFormAssignValues
  Inherits FormDataAssignValues(Of ConstituentInterestEditFormData)
    
    Public Property [CONSTITUENTINTERESTCODEID]() As InArgument(Of Global.System.Nullable(Of System.Guid))

    Public Property [NOTE]() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentInterestEditFormData)
      ' Only arguments with a bound expression are read. For example, binding just NOTE to "Follow
      ' up" sets fd.NOTE and leaves fd.CONSTITUENTINTERESTCODEID untouched. Binding the code ID to
      ' an expression that returns Nothing, by contrast, clears that field.
      Dim a As Activity = CONSTITUENTINTERESTCODEID.Expression
      If Not a Is Nothing Then
        fd.[CONSTITUENTINTERESTCODEID] = CONSTITUENTINTERESTCODEID.Get(context)
      End If
      a = NOTE.Expression
      If Not a Is Nothing Then
        fd.[NOTE] = NOTE.Get(context)
      End If

    End Sub
  End Class
End Namespace

Namespace EditForms.ConstituentInterest
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(EditFormDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
   "ConstituentInterestEditForm")> _
  Public NotInheritable Class ConstituentInterestEditForm
  Inherits EditForm(Of ConstituentInterestEditFormData)
  
    Public Property [CONSTITUENTINTERESTCODEID]() As InArgument(Of Global.System.Nullable(Of System.Guid))

    Public Property [NOTE]() As InArgument(Of String)

    ''' <summary>
    ''' This duplicates the Assign Values logic, so the combined activity needs no separate
    ''' assignment step. The same expression check applies, and any field added to the data class
    ''' must be added to both classes.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentInterestEditFormData)
      Dim a As Activity = CONSTITUENTINTERESTCODEID.Expression
      If Not a Is Nothing Then
        fd.[CONSTITUENTINTERESTCODEID] = CONSTITUENTINTERESTCODEID.Get(context)
      End If
      a = NOTE.Expression
      If Not a Is Nothing Then
        fd.[NOTE] = NOTE.Get(context)
      End If

    End Sub

    ''' <summary>
    ''' This is the same Global-qualified LoadData call as in the Load class, qualified for the same
    ''' reason: here the bare name would mean this class itself.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInterestEditFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInterest.ConstituentInterestEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Interest Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit constituent interest records."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Interest"
      End Get
    End Property
  End Class
End Namespace
#End If
