' Lets a workflow load an address attribute edit form and set its fields from workflow arguments.
' Both classes carry the same fourteen optional input arguments, and their AssignValuesToFormData
' overrides copy each argument onto the matching field of an AddressAttributeEditFormData. An
' argument is copied only when it has an expression bound to it, so fields the workflow leaves
' unbound keep whatever the form data already held. AddressAttributeEditForm also fetches that
' form data from the web service for a record ID, and it reports the catalog name, description and
' record type for the form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute
Imports Eltelix.DorveTec.WebAPI

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.AddressAttribute

  ''' <summary>
  ''' Activity that only writes argument values into form data passed to it. The attribute gives its
  ''' toolbox icon and the label "AddressAttributeEditForm (Assign Values)".
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressAttributeEditForm (Assign Values)")> _
  Public NotInheritable Class AddressAttributeEditFormAssignValues
    '
    ' Assign values to the data form fields.
    '

    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of AddressAttributeEditFormData)
    ''' <summary>
    ''' Each argument corresponds by name and type to one field of AddressAttributeEditFormData.
    ''' Leaving one unbound means "do not touch this field", not "clear it".
    ''' </summary>
    Public Property STRINGVALUE As InArgument(Of String)
    Public Property NUMBERVALUE As InArgument(Of Nullable(Of Integer))
    Public Property MONEYVALUE As InArgument(Of Nullable(Of Decimal))
    Public Property DATEVALUE As InArgument(Of Nullable(Of Date))
    ''' <summary>
    ''' Typed as the enumeration nested in the form data rather than Boolean, so a bound expression
    ''' must yield a member of that enumeration.
    ''' </summary>
    Public Property BOOLEANVALUE As InArgument(Of AddressAttributeEditFormData.BOOLEANVALUEVALUES)
    Public Property CODETABLEVALUE As InArgument(Of Nullable(Of Guid))
    Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
    Public Property CONSTITUENTIDVALUE As InArgument(Of Nullable(Of Guid))
    Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
    Public Property MEMOVALUE As InArgument(Of String)
    Public Property COMMENT As InArgument(Of String)
    Public Property STARTDATE As InArgument(Of Nullable(Of Date))
    Public Property ENDDATE As InArgument(Of Nullable(Of Date))
    Public Property CURRENCYID As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' Checks the fourteen arguments one by one, in declaration order, each on its own. The order
    ''' has no effect because no field is read or written twice.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute.AddressAttributeEditFormData)
      ' The test is on Expression, not on the value. An argument bound to an expression that
      ' yields Nothing still overwrites the field with Nothing, while an unbound argument skips
      ' the field. For example, if only COMMENT is bound and it yields "x", fd.COMMENT becomes "x"
      ' and the other thirteen fields keep their loaded values.
      If (Me.STRINGVALUE.Expression IsNot Nothing) Then
        fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
      End If
      If (Me.NUMBERVALUE.Expression IsNot Nothing) Then
        fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
      End If
      If (Me.MONEYVALUE.Expression IsNot Nothing) Then
        fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
      End If
      If (Me.DATEVALUE.Expression IsNot Nothing) Then
        fd.DATEVALUE = Me.DATEVALUE.Get(context)
      End If
      If (Me.BOOLEANVALUE.Expression IsNot Nothing) Then
        fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
      End If
      If (Me.CODETABLEVALUE.Expression IsNot Nothing) Then
        fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
      End If
      If (Me.FUZZYDATEVALUE.Expression IsNot Nothing) Then
        fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
      End If
      If (Me.CONSTITUENTIDVALUE.Expression IsNot Nothing) Then
        fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
      End If
      If (Me.HOURMINUTEVALUE.Expression IsNot Nothing) Then
        fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
      End If
      If (Me.MEMOVALUE.Expression IsNot Nothing) Then
        fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
      End If
      If (Me.COMMENT.Expression IsNot Nothing) Then
        fd.COMMENT = Me.COMMENT.Get(context)
      End If
      If (Me.STARTDATE.Expression IsNot Nothing) Then
        fd.STARTDATE = Me.STARTDATE.Get(context)
      End If
      If (Me.ENDDATE.Expression IsNot Nothing) Then
        fd.ENDDATE = Me.ENDDATE.Get(context)
      End If
      If (Me.CURRENCYID.Expression IsNot Nothing) Then
        fd.CURRENCYID = Me.CURRENCYID.Get(context)
      End If
    End Sub
  End Class

  ''' <summary>
  ''' Activity that combines loading the address attribute form for a record with assigning workflow
  ''' argument values to it. It appears in the toolbox as "AddressAttributeEditForm" and uses the
  ''' edit form designer.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAttributeEditForm")> _
  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
  Public NotInheritable Class AddressAttributeEditForm
    '
    ' Provides a way to edit an attribute on an address record.
    '

    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of AddressAttributeEditFormData)
    ''' <summary>
    ''' Same argument set as AddressAttributeEditFormAssignValues. A field added to the form data
    ''' needs a new argument and a new copy step in both classes.
    ''' </summary>
    Public Property STRINGVALUE As InArgument(Of String)
    Public Property NUMBERVALUE As InArgument(Of Nullable(Of Integer))
    Public Property MONEYVALUE As InArgument(Of Nullable(Of Decimal))
    Public Property DATEVALUE As InArgument(Of Nullable(Of Date))
    Public Property BOOLEANVALUE As InArgument(Of AddressAttributeEditFormData.BOOLEANVALUEVALUES)
    Public Property CODETABLEVALUE As InArgument(Of Nullable(Of Guid))
    Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
    Public Property CONSTITUENTIDVALUE As InArgument(Of Nullable(Of Guid))
    Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
    Public Property MEMOVALUE As InArgument(Of String)
    Public Property COMMENT As InArgument(Of String)
    Public Property STARTDATE As InArgument(Of Nullable(Of Date))
    Public Property ENDDATE As InArgument(Of Nullable(Of Date))
    Public Property CURRENCYID As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' Same per-field rule as the assign-values activity. A field is written only when its argument
    ''' has a bound expression, so unbound fields keep the values that were loaded.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute.AddressAttributeEditFormData)
      If (Me.STRINGVALUE.Expression IsNot Nothing) Then
        fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
      End If
      If (Me.NUMBERVALUE.Expression IsNot Nothing) Then
        fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
      End If
      If (Me.MONEYVALUE.Expression IsNot Nothing) Then
        fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
      End If
      If (Me.DATEVALUE.Expression IsNot Nothing) Then
        fd.DATEVALUE = Me.DATEVALUE.Get(context)
      End If
      If (Me.BOOLEANVALUE.Expression IsNot Nothing) Then
        fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
      End If
      If (Me.CODETABLEVALUE.Expression IsNot Nothing) Then
        fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
      End If
      If (Me.FUZZYDATEVALUE.Expression IsNot Nothing) Then
        fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
      End If
      If (Me.CONSTITUENTIDVALUE.Expression IsNot Nothing) Then
        fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
      End If
      If (Me.HOURMINUTEVALUE.Expression IsNot Nothing) Then
        fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
      End If
      If (Me.MEMOVALUE.Expression IsNot Nothing) Then
        fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
      End If
      If (Me.COMMENT.Expression IsNot Nothing) Then
        fd.COMMENT = Me.COMMENT.Get(context)
      End If
      If (Me.STARTDATE.Expression IsNot Nothing) Then
        fd.STARTDATE = Me.STARTDATE.Get(context)
      End If
      If (Me.ENDDATE.Expression IsNot Nothing) Then
        fd.ENDDATE = Me.ENDDATE.Get(context)
      End If
      If (Me.CURRENCYID.Expression IsNot Nothing) Then
        fd.CURRENCYID = Me.CURRENCYID.Get(context)
      End If
    End Sub
    ''' <summary>
    ''' Gets the current form data for recordId through the web service provider. The record ID is
    ''' passed through as a string unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute.AddressAttributeEditFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute.AddressAttributeEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Name, description and record type are fixed strings that identify the catalog form this
    ''' activity works on.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Address Attribute Edit Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Edits an attribute on an address record."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Address Attribute"
      End Get
    End Property
  End Class

End Namespace
