Namespace DataLists.TopLevel
    
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardLatestRecognitionDatalist (Filter Assign Values)"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentProfileDashboardLatestRecognitionDatalistFilterAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardLatestRecognitionDatalistFilterData)
        
        Public Property CONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ISVISIBLE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property SELECTEDCURRENCYID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardLatestRecognitionDatalistFilterData)
            If (Not Me.CONSTITUENTID.Expression Is Nothing) Then
                fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            End If
            If (Not Me.ISVISIBLE.Expression Is Nothing) Then
                fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
            End If
            If (Not Me.SELECTEDCURRENCYID.Expression Is Nothing) Then
                fd.SELECTEDCURRENCYID = Me.SELECTEDCURRENCYID.Get(context)
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardMailPreferenceDatalist (Load)")>  _
    Public NotInheritable Class ConstituentProfileDashboardMailPreferenceDatalistLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistRow)
        
        Public Property FilterData As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistRow()
            Dim filterData As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistFilterData = Me.FilterData.Get(activityContext)
            Dim rows As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistRow() = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalist.GetRows(provider, filterData)
            Return rows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Mail Preference Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns mail preference information that is used by the constituent profile dash"& _ 
                    "board."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
    
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardMailPreferenceDatalist (Filter Assign Values)"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentProfileDashboardMailPreferenceDatalistFilterAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistFilterData)
        
        Public Property CONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ISVISIBLE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMailPreferenceDatalistFilterData)
            If (Not Me.CONSTITUENTID.Expression Is Nothing) Then
                fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            End If
            If (Not Me.ISVISIBLE.Expression Is Nothing) Then
                fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardMatchingGiftConditionsDatalist (Load)")>  _
    Public NotInheritable Class ConstituentProfileDashboardMatchingGiftConditionsDatalistLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistRow)
        
        Public Property FilterData As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistRow()
            Dim filterData As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData = Me.FilterData.Get(activityContext)
            Dim rows As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistRow() = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalist.GetRows(provider, filterData)
            Return rows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Matching Gift Conditions Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns matching gift conditions for an organization."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
    
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardMatchingGiftConditionsDatalist (Filter Assign Values)"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData)
        
        Public Property CONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ISVISIBLE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property SELECTEDCURRENCYID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData)
            If (Not Me.CONSTITUENTID.Expression Is Nothing) Then
                fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            End If
            If (Not Me.ISVISIBLE.Expression Is Nothing) Then
                fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
            End If
            If (Not Me.SELECTEDCURRENCYID.Expression Is Nothing) Then
                fd.SELECTEDCURRENCYID = Me.SELECTEDCURRENCYID.Get(context)
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardMediaDatalist (Load)")>  _
    Public NotInheritable Class ConstituentProfileDashboardMediaDatalistLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistRow)
        
        Public Property FilterData As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistRow()
            Dim filterData As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistFilterData = Me.FilterData.Get(activityContext)
            Dim rows As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistRow() = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalist.GetRows(provider, filterData)
            Return rows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Media Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns all media attachment/links tied to a constituent for the constituent profile."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
    
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardMediaDatalist (Filter Assign Values)"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentProfileDashboardMediaDatalistFilterAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistFilterData)
        
        Public Property CONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ISVISIBLE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMediaDatalistFilterData)
            If (Not Me.CONSTITUENTID.Expression Is Nothing) Then
                fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            End If
            If (Not Me.ISVISIBLE.Expression Is Nothing) Then
                fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardMembershipsDataList (Load)")>  _
    Public NotInheritable Class ConstituentProfileDashboardMembershipsDataListLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListRow)
        
        Public Property FilterData As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListRow()
            Dim filterData As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListFilterData = Me.FilterData.Get(activityContext)
            Dim rows As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListRow() = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataList.GetRows(provider, filterData)
            Return rows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Memberships DataList"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns memberships data for the constituent profile report."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
    
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardMembershipsDataList (Filter Assign Values)"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentProfileDashboardMembershipsDataListFilterAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListFilterData)
        
        Public Property CONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ISVISIBLE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardMembershipsDataListFilterData)
            If (Not Me.CONSTITUENTID.Expression Is Nothing) Then
                fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            End If
            If (Not Me.ISVISIBLE.Expression Is Nothing) Then
                fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
            End If
        End Sub
    End Class
    
#If False Then ' ConstituentProfileDashboardNameFormatsDatalistLoad is built from ConstituentProfileDashboardNameFormatsDatalist.vb
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardNameFormatsDatalist (Load)")>  _
    Public NotInheritable Class ConstituentProfileDashboardNameFormatsDatalistLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardNameFormatsDatalistRow)
        
        Public Property FilterData As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardNameFormatsDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardNameFormatsDatalistRow()
            Dim filterData As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardNameFormatsDatalistFilterData = Me.FilterData.Get(activityContext)
            Dim rows As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardNameFormatsDatalistRow() = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardNameFormatsDatalist.GetRows(provider, filterData)
            Return rows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Name Formats Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns a constituent's name formats that are used by the constituent profile d"& _ 
                    "ashboard."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
#End If
    
End Namespace
