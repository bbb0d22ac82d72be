' Exposes the constituent attribute add form as a workflow activity whose inputs are bound field
' by field in the designer. Each InArgument property mirrors one field of
' ConstituentAttributeAddFormData, and AssignValuesToFormData copies only the bound ones onto a
' form data object. ExecuteDataFormLoad gets that form data from the web API client for a context
' record. The read-only catalog properties supply the name, description and record types the
' activity is listed under.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute

#End Region

Namespace AddForms.ConstituentAttribute

    ''' <summary>
    ''' The designer and toolbox attributes set how the activity appears in the workflow designer
    ''' and which embedded icon its toolbox entry uses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttributeAddForm")> _
    Public NotInheritable Class ConstituentAttributeAddForm
        Inherits AddForm(Of ConstituentAttributeAddFormData)


        ' PROPERTIES
        Public Property ATTRIBUTECATEGORYID As InArgument(Of Nullable(Of System.Guid))
        Public Property STRINGVALUE As InArgument(Of System.String)
        Public Property NUMBERVALUE As InArgument(Of Nullable(Of System.Int32))
        Public Property MONEYVALUE As InArgument(Of Nullable(Of System.Decimal))
        Public Property DATEVALUE As InArgument(Of Nullable(Of System.DateTime))
        ''' <summary>
        ''' Unlike the other value arguments this one is not Nullable and uses the enumeration
        ''' nested in the form data type, so leaving it unbound is the only way to keep the field's
        ''' existing value.
        ''' </summary>
        Public Property BOOLEANVALUE As InArgument(Of ConstituentAttributeAddFormData.BOOLEANVALUEVALUES)
        Public Property CODETABLEVALUE As InArgument(Of Nullable(Of System.Guid))
        Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
        Public Property CONSTITUENTIDVALUE As InArgument(Of Nullable(Of System.Guid))
        Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
        Public Property MEMOVALUE As InArgument(Of System.String)
        Public Property COMMENT As InArgument(Of System.String)
        Public Property STARTDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property ENDDATE As InArgument(Of Nullable(Of System.DateTime))
        Public Property CURRENCYID As InArgument(Of Nullable(Of System.Guid))


#Region " Protected Methods "

        ''' <summary>
        ''' Tests Expression rather than the evaluated value, so an unbound argument leaves its
        ''' field in fd as it was, while a bound expression that yields Nothing does overwrite it.
        ''' For example, binding only STRINGVALUE and COMMENT changes exactly those two fields and
        ''' keeps the other thirteen.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentAttributeAddFormData)

            ' The same test-then-assign block repeats for every argument, so a new property needs
            ' both a declaration and a matching block here, or its binding is ignored.
            If (Not ATTRIBUTECATEGORYID.Expression Is Nothing) Then
                fd.ATTRIBUTECATEGORYID = ATTRIBUTECATEGORYID.Get(context)
            End If
            If (Not STRINGVALUE.Expression Is Nothing) Then
                fd.STRINGVALUE = STRINGVALUE.Get(context)
            End If
            If (Not NUMBERVALUE.Expression Is Nothing) Then
                fd.NUMBERVALUE = NUMBERVALUE.Get(context)
            End If
            If (Not MONEYVALUE.Expression Is Nothing) Then
                fd.MONEYVALUE = MONEYVALUE.Get(context)
            End If
            If (Not DATEVALUE.Expression Is Nothing) Then
                fd.DATEVALUE = DATEVALUE.Get(context)
            End If
            If (Not BOOLEANVALUE.Expression Is Nothing) Then
                fd.BOOLEANVALUE = BOOLEANVALUE.Get(context)
            End If
            If (Not CODETABLEVALUE.Expression Is Nothing) Then
                fd.CODETABLEVALUE = CODETABLEVALUE.Get(context)
            End If
            If (Not FUZZYDATEVALUE.Expression Is Nothing) Then
                fd.FUZZYDATEVALUE = FUZZYDATEVALUE.Get(context)
            End If
            If (Not CONSTITUENTIDVALUE.Expression Is Nothing) Then
                fd.CONSTITUENTIDVALUE = CONSTITUENTIDVALUE.Get(context)
            End If
            If (Not HOURMINUTEVALUE.Expression Is Nothing) Then
                fd.HOURMINUTEVALUE = HOURMINUTEVALUE.Get(context)
            End If
            If (Not MEMOVALUE.Expression Is Nothing) Then
                fd.MEMOVALUE = MEMOVALUE.Get(context)
            End If
            If (Not COMMENT.Expression Is Nothing) Then
                fd.COMMENT = COMMENT.Get(context)
            End If
            If (Not STARTDATE.Expression Is Nothing) Then
                fd.STARTDATE = STARTDATE.Get(context)
            End If
            If (Not ENDDATE.Expression Is Nothing) Then
                fd.ENDDATE = ENDDATE.Get(context)
            End If
            If (Not CURRENCYID.Expression Is Nothing) Then
                fd.CURRENCYID = CURRENCYID.Get(context)
            End If
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentAttributeAddFormData
            Dim r As ConstituentAttributeAddFormData
            ' The Global prefix is required because the client class shares the name
            ' ConstituentAttributeAddForm with this activity, and an unqualified name would
            ' resolve to the activity itself.
            r = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute.ConstituentAttributeAddForm.LoadData(provider, contextRecordId)

            Return r
        End Function
#End Region


        ' CatalogItem overridables.
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' These catalog strings are fixed metadata and take no part in loading or
                ' assigning data.
                Return "Constituent Attribute Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds an attribute to a constituent record."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Attribute"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
