' Provides three workflow activities for the KPI instance add form, all typed on
' KpiInstanceAddFormData. KpiInstanceAddFormLoad fetches form data for a context record, and
' KpiInstanceAddFormAssignValues writes bound designer inputs into a form data instance.
' KpiInstanceAddFormSave supplies only catalog metadata and leaves its work to the AddFormSave
' base class. Load and Save report the same spec name, description, record type and context record
' type, so both identify the same form.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.KPIInstance
''' <summary>
''' Declares no members beyond the four CatalogSpec strings; its saving behaviour comes from
''' AddFormSave(Of KpiInstanceAddFormData).
''' </summary>
<ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "KpiInstanceAddForm (Save)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
Public NotInheritable Class KpiInstanceAddFormSave
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of KpiInstanceAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String

        Get

            Return "Kpi Instance Add Form"

        End Get

    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String

        Get

            Return "Data form for adding a new kpi instance."

        End Get

    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String

        Get

            Return "KPI Instance"

        End Get

    End Property

    ''' <summary>
    ''' The context record type "KPI Catalog" matches the load activity, which passes its
    ''' contextRecordId through to LoadData.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String

        Get

            Return "KPI Catalog"

        End Get

    End Property

End Class

''' <summary>
''' Unlike the save and assign-values activities, this one overrides ExecuteDataFormLoad.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "KpiInstanceAddForm (Load)"), _
Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class KpiInstanceAddFormLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of KpiInstanceAddFormData)

    ''' <summary>
    ''' Delegates to the web API client's LoadData with both the provider and contextRecordId, so
    ''' the load is made for the given context record.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As KpiInstanceAddFormData

        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.KPIInstance.KpiInstanceAddForm.LoadData(provider, contextRecordId)

    End Function

    ''' <summary>
    ''' These strings repeat those on KpiInstanceAddFormSave. Change them in both classes together
    ''' so that both keep identifying the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String

        Get

            Return "Kpi Instance Add Form"

        End Get

    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String

        Get

            Return "Data form for adding a new kpi instance."

        End Get

    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String

        Get

            Return "KPI Instance"

        End Get

    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String

        Get

            Return "KPI Catalog"

        End Get

    End Property

End Class

''' <summary>
''' Sets fields on form data handed in by the FormDataAssignValues base; it neither loads nor saves.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KpiInstanceAddForm (Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class KpiInstanceAddFormAssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of KpiInstanceAddFormData)


    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property PARAMETERDATAFORMITEM As InArgument(Of String)
    ''' <summary>
    ''' RAWGOALVALUE and the two target inputs are plain Decimal, so when bound they always write a
    ''' number and cannot clear the field.
    ''' </summary>
    Public Property RAWGOALVALUE As InArgument(Of Decimal)
    Public Property GOALAIMTYPECODE As InArgument(Of KpiInstanceAddFormData.GOALAIMTYPECODEVALUES)
    Public Property RAWGOODTARGET As InArgument(Of Decimal)
    Public Property RAWSATISFACTORYTARGET As InArgument(Of Decimal)
    Public Property HISTORYTYPECODE As InArgument(Of KpiInstanceAddFormData.HISTORYTYPECODEVALUES)
    ''' <summary>
    ''' NUMBEROFITEMSTOSTORE and SITEFILTERENABLED are nullable, so a bound expression that
    ''' evaluates to Nothing clears them.
    ''' </summary>
    Public Property NUMBEROFITEMSTOSTORE As InArgument(Of Global.System.Nullable(Of Int32))
    Public Property SITEFILTERENABLED As InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' Copies only inputs whose Expression is set. For example, binding just RAWGOALVALUE to 100
    ''' and GOALAIMTYPECODE changes those two fields and keeps the rest as they were on fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As KpiInstanceAddFormData)
        ' Checking Expression instead of the value distinguishes an unbound input from one bound
        ' to Nothing or zero.
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If
        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
        If PARAMETERDATAFORMITEM.Expression IsNot Nothing Then
            fd.PARAMETERDATAFORMITEM = PARAMETERDATAFORMITEM.Get(context)
        End If
        If RAWGOALVALUE.Expression IsNot Nothing Then
            fd.RAWGOALVALUE = RAWGOALVALUE.Get(context)
        End If
        If GOALAIMTYPECODE.Expression IsNot Nothing Then
            fd.GOALAIMTYPECODE = GOALAIMTYPECODE.Get(context)
        End If
        If RAWGOODTARGET.Expression IsNot Nothing Then
            fd.RAWGOODTARGET = RAWGOODTARGET.Get(context)
        End If
        If RAWSATISFACTORYTARGET.Expression IsNot Nothing Then
            fd.RAWSATISFACTORYTARGET = RAWSATISFACTORYTARGET.Get(context)
        End If
        If HISTORYTYPECODE.Expression IsNot Nothing Then
            fd.HISTORYTYPECODE = HISTORYTYPECODE.Get(context)
        End If
        If NUMBEROFITEMSTOSTORE.Expression IsNot Nothing Then
            fd.NUMBEROFITEMSTOSTORE = NUMBEROFITEMSTOSTORE.Get(context)
        End If
        If SITEFILTERENABLED.Expression IsNot Nothing Then
            fd.SITEFILTERENABLED = SITEFILTERENABLED.Get(context)
        End If
    End Sub
End Class
End Namespace
