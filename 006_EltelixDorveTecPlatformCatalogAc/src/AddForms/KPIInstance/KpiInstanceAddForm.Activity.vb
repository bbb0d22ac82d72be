Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.KPIInstance
''' <summary>
''' Workflow activity for the KPI Instance add form. It overrides both the form load and the copying
''' of argument values, and its toolbox entry reads "KpiInstanceAddForm".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "KpiInstanceAddForm")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
Public NotInheritable Class KpiInstanceAddForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddFormData)
    ''' <summary>
    ''' A field is copied only when its argument has an expression bound, so an unbound argument
    ''' leaves the loaded value as it was. The test is on the binding, not the value, so a bound
    ''' expression always overwrites, even when it yields Nothing or 0.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddFormData)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If
        If PARAMETERDATAFORMITEM.Expression IsNot Nothing Then
            fd.PARAMETERDATAFORMITEM = Me.PARAMETERDATAFORMITEM.Get(context)
        End If
        If RAWGOALVALUE.Expression IsNot Nothing Then
            fd.RAWGOALVALUE = Me.RAWGOALVALUE.Get(context)
        End If
        If GOALAIMTYPECODE.Expression IsNot Nothing Then
            fd.GOALAIMTYPECODE = Me.GOALAIMTYPECODE.Get(context)
        End If
        If RAWGOODTARGET.Expression IsNot Nothing Then
            fd.RAWGOODTARGET = Me.RAWGOODTARGET.Get(context)
        End If
        If RAWSATISFACTORYTARGET.Expression IsNot Nothing Then
            fd.RAWSATISFACTORYTARGET = Me.RAWSATISFACTORYTARGET.Get(context)
        End If
        If HISTORYTYPECODE.Expression IsNot Nothing Then
            fd.HISTORYTYPECODE = Me.HISTORYTYPECODE.Get(context)
        End If
        ' The argument is Nullable(Of Integer). A bound expression that evaluates to Nothing is
        ' still assigned, not skipped.
        If NUMBEROFITEMSTOSTORE.Expression IsNot Nothing Then
            fd.NUMBEROFITEMSTOSTORE = Me.NUMBEROFITEMSTOSTORE.Get(context)
        End If
        ' SITEFILTERENABLED is Nullable(Of Boolean) and follows the same rule: a bound Nothing is
        ' still assigned.
        If SITEFILTERENABLED.Expression IsNot Nothing Then
            fd.SITEFILTERENABLED = Me.SITEFILTERENABLED.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Page loads, this one passes contextRecordId on to LoadData. The form is loaded
    ''' against the record the workflow supplies.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The four CatalogSpec properties return fixed literals that describe the spec this activity
    ''' works with.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Kpi Instance Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Data form for adding a new kpi instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "KPI Instance"
        End Get
    End Property

    ''' <summary>
    ''' The declared context record type is KPI Catalog. It goes with the contextRecordId that is
    ''' handed to LoadData above.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "KPI Catalog"
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the name. 
    ''' </summary>
    Public Property NAME() As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the description. 
    ''' </summary>
    Public Property DESCRIPTION() As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the parameter item on which the kpi will run. 
    ''' </summary>
    Public Property PARAMETERDATAFORMITEM() As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the target kpi value. 
    ''' </summary>
    Public Property RAWGOALVALUE() As System.Activities.InArgument(Of Decimal)

    ''' <summary>
    ''' Gets or sets the default aim type of the target kpi. 
    ''' </summary>
    Public Property GOALAIMTYPECODE() As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddFormData.GOALAIMTYPECODEVALUES)

    ''' <summary>
    ''' Gets or sets the most acceptable target. 
    ''' </summary>
    Public Property RAWGOODTARGET() As System.Activities.InArgument(Of Decimal)

    ''' <summary>
    ''' Gets or sets the acceptable but less than optimal target. 
    ''' </summary>
    Public Property RAWSATISFACTORYTARGET() As System.Activities.InArgument(Of Decimal)

    ''' <summary>
    ''' Gets or sets the type of history you are storing. 
    ''' </summary>
    Public Property HISTORYTYPECODE() As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddFormData.HISTORYTYPECODEVALUES)

    ''' <summary>
    ''' Gets or sets the minimum amount of history you want to store for this kpi. 
    ''' </summary>
    Public Property NUMBEROFITEMSTOSTORE() As System.Activities.InArgument(Of Nullable(Of Integer))

    ''' <summary>
    ''' Gets or sets a value indicating whether to include a current site filter when executing the kpi. 
    ''' </summary>
    Public Property SITEFILTERENABLED() As System.Activities.InArgument(Of Nullable(Of Boolean))

End Class

End Namespace
