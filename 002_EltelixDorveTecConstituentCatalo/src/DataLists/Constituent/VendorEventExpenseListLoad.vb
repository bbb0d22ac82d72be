' Workflow activity that loads the event expense list for a vendor. The vendor is identified
' through a constituent record ID, as the context record type shows. GetDataListRows evaluates
' that ID in the activity context and passes it with the web service provider to
' VendorEventExpenseList.GetRows. It returns that call's array directly. The list takes no filter.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "VendorEventExpenseList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class VendorEventExpenseListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of VendorEventExpenseListRow)

        ''' <summary>
        ''' Holds the vendor's ID as a string. The catalog describes it as a constituent ID, not a
        ''' separate vendor key.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)


        ''' <summary>
        ''' Reads the argument once per execution and makes a single GetRows call. No rows are added
        ''' or removed here.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As VendorEventExpenseListRow()
            Dim rv As VendorEventExpenseListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            rv = VendorEventExpenseList.GetRows(provider, p_ContextRecordId)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Vendor Event Expense List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all event expenses for a given vendor."
            End Get
        End Property
        ''' <summary>
        ''' The list is about vendors, but it reports "Constituent" because the ID passed in is a
        ''' constituent record's ID.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
