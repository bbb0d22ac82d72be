Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace EditForms.ConstituentAttribute
    '''<summary>
    '''Edits an attribute on a constituent record.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttributeEditForm2"), _
    Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
    Public NotInheritable Class ConstituentAttributeEditForm2
        Inherits EditForm(Of ConstituentAttributeEditForm2Data)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Attribute Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits an attribute on a constituent record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Attribute"
            End Get
        End Property

        Public Property STRINGVALUE As InArgument(Of String)

        Public Property NUMBERVALUE As InArgument(Of Global.System.Nullable(Of Integer))

        Public Property MONEYVALUE As InArgument(Of Global.System.Nullable(Of Decimal))

        Public Property DATEVALUE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

        Public Property BOOLEANVALUE As InArgument(Of ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES)

        Public Property CODETABLEVALUE As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)

        Public Property CONSTITUENTIDVALUE As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)

        Public Property MEMOVALUE As InArgument(Of String)

        Public Property COMMENT As InArgument(Of String)

        Public Property STARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

        Public Property ENDDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

        Public Property CURRENCYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As ConstituentAttributeEditForm2Data)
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

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAttributeEditForm2Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2.LoadData(provider, recordId)
        End Function
    End Class
End Namespace
