' Makes the ad-hoc query hierarchy edit form usable as workflow activities: a load activity, an
' assign-values activity and a combined edit form activity. The load activity and the combined
' activity fetch their data the same way, by handing the web service provider to the client-side
' form's LoadData. Neither the assign activity nor the combined activity declares input arguments,
' so there are no fields to copy into the form data. Each class also reports fixed catalog name
' and description text.
#Region "Imports"
Imports System.Activities
Imports System.Activities.Expressions

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace EditForms.TopLevel

    #Region "AdHocQueryHierarchyEditFormLoad"
    ''' <summary>
    ''' The designer attribute attaches the load designer, and the toolbox attribute names the
    ''' embedded icon resource and the label shown for this activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AdHocQueryHierarchyEditForm (Load)")> _
    Public NotInheritable Class AdHocQueryHierarchyEditFormLoad
        Inherits EditFormLoad(Of AdHocQueryHierarchyEditFormData)

        ''' <summary>
        ''' recordId is accepted to match the base signature but is not passed on, so the loaded
        ''' data depends only on the provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AdHocQueryHierarchyEditFormData
            ' The Global-rooted name is needed because, inside this namespace, the bare name would
            ' resolve to the activity class declared below rather than to the web API client class
            ' that owns LoadData.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.AdHocQueryHierarchyEditForm.LoadData(provider)
        End Function

#Region "CatalogSpecInfo"
        ''' <summary>
        ''' The catalog name, description and record type are repeated word for word in the combined
        ''' activity, so an edit here should be mirrored there.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Ad-Hoc Query Hierarchy Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form is used to edit the query hierarchy."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class
    #End Region

    #Region "AdHocQueryHierarchyEditFormAssignValues"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AdHocQueryHierarchyEditForm (Assign Values)")> _
    Public NotInheritable Class AdHocQueryHierarchyEditFormAssignValues
        Inherits FormDataAssignValues(Of AdHocQueryHierarchyEditFormData)

        ''' <summary>
        ''' The class declares no arguments, so this override makes no change to fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AdHocQueryHierarchyEditFormData)
        End Sub

    End Class
    #End Region

    #Region "AdHocQueryHierarchyEditForm"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AdHocQueryHierarchyEditForm"), _
    System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class AdHocQueryHierarchyEditForm
        Inherits EditForm(Of AdHocQueryHierarchyEditFormData)

        #Region "AssignValuesToFormData"
        ''' <summary>
        ''' There are no arguments to copy, so fd keeps whatever values it already holds.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AdHocQueryHierarchyEditFormData)
        End Sub
        #End Region

        #Region "ExecuteDataFormLoad"
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AdHocQueryHierarchyEditFormData
            ' This follows the same load path as the load activity, and recordId is again not
            ' forwarded.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.AdHocQueryHierarchyEditForm.LoadData(provider)
        End Function
        #End Region

        #Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Ad-Hoc Query Hierarchy Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form is used to edit the query hierarchy."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
        #End Region

    End Class
    #End Region

End Namespace
