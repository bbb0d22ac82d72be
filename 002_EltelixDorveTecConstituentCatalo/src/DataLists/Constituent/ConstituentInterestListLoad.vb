' Loads the constituent interest data list inside a workflow. At run time the activity reads the
' constituent id from its argument and hands it, with the provider it is given, to
' ConstituentInterestList.GetRows, returning the rows unchanged. Unlike the other load activities
' here, it takes no filter data, and its catalog properties return fixed strings.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInterestList (Load)"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner)) > _
Public NotInheritable Class [ConstituentInterestListLoad]

    Inherits DataListLoad(Of ConstituentInterestListRow)

    Public Property [ContextRecordId] As InArgument(Of System.String)

    ''' <summary>
    ''' The id is passed through without checks, so an empty or missing id reaches GetRows as is.
    ''' Whatever array GetRows returns, including Nothing, goes straight back to the caller.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentInterestListRow()

        Dim contextRecordIdValue As System.String = Me.ContextRecordId.Get(activityContext)

        Dim result As ConstituentInterestListRow() = ConstituentInterestList.GetRows(provider, contextRecordIdValue)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As [String]
        Get
            Return "Constituent Interest List"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As [String]
        Get
            Return "This datalist returns all interests for a constituent."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As [String]
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
