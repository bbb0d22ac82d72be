' Workflow activities for the address attribute add form: one copies workflow-supplied values onto
' an existing AddressAttributeAddFormData, and the other also loads that form data through the web
' API client. Both keep the same fifteen InArguments and the same copy rule. A field is written
' only when its argument is bound to an expression, so unbound fields keep whatever the form data
' already holds. The add form fetches its data with the context record id (an address record) and
' reports fixed catalog spec strings that identify the form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AddressAttribute
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel



Namespace AddForms.AddressAttribute

''' <summary>
''' Toolbox activity that only overlays bound argument values onto form data handed to it by the
''' FormDataAssignValues base; it does no loading itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressAttributeAddForm (Assign Values)")> Public NotInheritable Class AddressAttributeAddFormAssignValues
    Inherits FormDataAssignValues(Of AddressAttributeAddFormData)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' One argument per form field, typed to match the form data property it feeds; BOOLEANVALUE
    ''' uses the form data's own enum rather than a nullable Boolean.
    ''' </summary>
    Public Property ATTRIBUTECATEGORYID() As InArgument(Of Guid?)
    Public Property STRINGVALUE() As InArgument(Of String)
    Public Property NUMBERVALUE() As InArgument(Of Integer?)
    Public Property MONEYVALUE() As InArgument(Of Decimal?)
    Public Property DATEVALUE() As InArgument(Of Date?)
    Public Property BOOLEANVALUE() As InArgument(Of AddressAttributeAddFormData.BOOLEANVALUEVALUES)
    Public Property CODETABLEVALUE() As InArgument(Of Guid?)
    Public Property FUZZYDATEVALUE() As InArgument(Of FuzzyDate)
    Public Property CONSTITUENTIDVALUE() As InArgument(Of Guid?)
    Public Property HOURMINUTEVALUE() As InArgument(Of HourMinute)
    Public Property MEMOVALUE() As InArgument(Of String)
    Public Property COMMENT() As InArgument(Of String)
    Public Property STARTDATE() As InArgument(Of Date?)
    Public Property ENDDATE() As InArgument(Of Date?)
    Public Property CURRENCYID() As InArgument(Of Guid?)

    ''' <summary>
    ''' Copies each bound argument into fd in declaration order; the fields are independent, so the
    ''' order does not change the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AddressAttributeAddFormData)
        ' The Expression test separates "not bound" from "bound to Nothing": binding STARTDATE to
        ' an expression that yields Nothing clears fd.STARTDATE, while leaving it unbound keeps
        ' the value fd already had.
        If ATTRIBUTECATEGORYID.Expression IsNot Nothing Then
            fd.ATTRIBUTECATEGORYID = ATTRIBUTECATEGORYID.Get(context)
        End If
        If STRINGVALUE.Expression IsNot Nothing Then
            fd.STRINGVALUE = STRINGVALUE.Get(context)
        End If
        If NUMBERVALUE.Expression IsNot Nothing Then
            fd.NUMBERVALUE = NUMBERVALUE.Get(context)
        End If
        If MONEYVALUE.Expression IsNot Nothing Then
            fd.MONEYVALUE = MONEYVALUE.Get(context)
        End If
        If DATEVALUE.Expression IsNot Nothing Then
            fd.DATEVALUE = DATEVALUE.Get(context)
        End If
        If BOOLEANVALUE.Expression IsNot Nothing Then
            fd.BOOLEANVALUE = BOOLEANVALUE.Get(context)
        End If
        If CODETABLEVALUE.Expression IsNot Nothing Then
            fd.CODETABLEVALUE = CODETABLEVALUE.Get(context)
        End If
        If FUZZYDATEVALUE.Expression IsNot Nothing Then
            fd.FUZZYDATEVALUE = FUZZYDATEVALUE.Get(context)
        End If
        If CONSTITUENTIDVALUE.Expression IsNot Nothing Then
            fd.CONSTITUENTIDVALUE = CONSTITUENTIDVALUE.Get(context)
        End If
        If HOURMINUTEVALUE.Expression IsNot Nothing Then
            fd.HOURMINUTEVALUE = HOURMINUTEVALUE.Get(context)
        End If
        If MEMOVALUE.Expression IsNot Nothing Then
            fd.MEMOVALUE = MEMOVALUE.Get(context)
        End If
        If COMMENT.Expression IsNot Nothing Then
            fd.COMMENT = COMMENT.Get(context)
        End If
        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If
        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If
        If CURRENCYID.Expression IsNot Nothing Then
            fd.CURRENCYID = CURRENCYID.Get(context)
        End If
    End Sub
End Class


''' <summary>
''' Add form activity that can load its form data by context record id and then overlay bound
''' argument values on it.
''' </summary>
<System.ComponentModel.Designer(GetType(AddFormDesigner)), _
System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAttributeAddForm")> Public NotInheritable Class AddressAttributeAddForm
    Inherits AddForm(Of AddressAttributeAddFormData)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' contextRecordId is passed through unchanged, so it must identify the address the new
    ''' attribute will belong to.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As AddressAttributeAddFormData
        ' The returned form data carries whatever defaults the service supplies;
        ' AssignValuesToFormData later overwrites only the fields whose arguments are bound.
        Dim fd As AddressAttributeAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AddressAttribute.AddressAttributeAddForm.LoadData(provider, contextRecordId)
        Return fd
    End Function

    ''' <summary>
    ''' These four spec strings are constants that name the form, describe it and give its record
    ''' and context record types.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Attribute Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds an attribute to an address record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address Attribute"
        End Get
    End Property

    ''' <summary>
    ''' The context record is an address, which matches contextRecordId in ExecuteDataFormLoad.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

    ''' <summary>
    ''' Same fifteen arguments as AddressAttributeAddFormAssignValues; a field added to one class
    ''' needs matching changes in both property lists and both copy methods.
    ''' </summary>
    Public Property ATTRIBUTECATEGORYID() As InArgument(Of Guid?)
    Public Property STRINGVALUE() As InArgument(Of String)
    Public Property NUMBERVALUE() As InArgument(Of Integer?)
    Public Property MONEYVALUE() As InArgument(Of Decimal?)
    Public Property DATEVALUE() As InArgument(Of Date?)
    Public Property BOOLEANVALUE() As InArgument(Of AddressAttributeAddFormData.BOOLEANVALUEVALUES)
    Public Property CODETABLEVALUE() As InArgument(Of Guid?)
    Public Property FUZZYDATEVALUE() As InArgument(Of FuzzyDate)
    Public Property CONSTITUENTIDVALUE() As InArgument(Of Guid?)
    Public Property HOURMINUTEVALUE() As InArgument(Of HourMinute)
    Public Property MEMOVALUE() As InArgument(Of String)
    Public Property COMMENT() As InArgument(Of String)
    Public Property STARTDATE() As InArgument(Of Date?)
    Public Property ENDDATE() As InArgument(Of Date?)
    Public Property CURRENCYID() As InArgument(Of Guid?)

    ''' <summary>
    ''' Same copy rule as the Assign Values activity: if only STRINGVALUE and COMMENT are bound,
    ''' those two fields change and the other thirteen keep their loaded values.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AddressAttributeAddFormData)


        ' An unbound ATTRIBUTECATEGORYID leaves the category as loaded, so a form saved this way
        ' uses the service default.
        If ATTRIBUTECATEGORYID.Expression IsNot Nothing Then
            fd.ATTRIBUTECATEGORYID = ATTRIBUTECATEGORYID.Get(context)
        End If
        If STRINGVALUE.Expression IsNot Nothing Then
            fd.STRINGVALUE = STRINGVALUE.Get(context)
        End If
        If NUMBERVALUE.Expression IsNot Nothing Then
            fd.NUMBERVALUE = NUMBERVALUE.Get(context)
        End If
        If MONEYVALUE.Expression IsNot Nothing Then
            fd.MONEYVALUE = MONEYVALUE.Get(context)
        End If
        If DATEVALUE.Expression IsNot Nothing Then
            fd.DATEVALUE = DATEVALUE.Get(context)
        End If
        If BOOLEANVALUE.Expression IsNot Nothing Then
            fd.BOOLEANVALUE = BOOLEANVALUE.Get(context)
        End If
        If CODETABLEVALUE.Expression IsNot Nothing Then
            fd.CODETABLEVALUE = CODETABLEVALUE.Get(context)
        End If
        If FUZZYDATEVALUE.Expression IsNot Nothing Then
            fd.FUZZYDATEVALUE = FUZZYDATEVALUE.Get(context)
        End If
        If CONSTITUENTIDVALUE.Expression IsNot Nothing Then
            fd.CONSTITUENTIDVALUE = CONSTITUENTIDVALUE.Get(context)
        End If
        If HOURMINUTEVALUE.Expression IsNot Nothing Then
            fd.HOURMINUTEVALUE = HOURMINUTEVALUE.Get(context)
        End If
        If MEMOVALUE.Expression IsNot Nothing Then
            fd.MEMOVALUE = MEMOVALUE.Get(context)
        End If
        If COMMENT.Expression IsNot Nothing Then
            fd.COMMENT = COMMENT.Get(context)
        End If
        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If
        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If
        If CURRENCYID.Expression IsNot Nothing Then
            fd.CURRENCYID = CURRENCYID.Get(context)
        End If
    End Sub
End Class
End Namespace
