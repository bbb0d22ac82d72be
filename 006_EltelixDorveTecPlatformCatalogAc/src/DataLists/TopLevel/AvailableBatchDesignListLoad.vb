' Loads the batch designs available to a user as a workflow activity.
' AvailableBatchDesignList.GetRows is called with only the web service provider, and its array is
' returned unchanged. No user id argument is read here, so the provider is the only input to the
' call. The catalog properties are constants, with an empty context record type.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Returns a list of all batch designs available for a given user.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AvailableBatchDesignList (Load)"), _
     Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class AvailableBatchDesignListLoad
        Inherits DataListLoad(Of AvailableBatchDesignListRow)

        ''' <summary>
        ''' The activity context is accepted to satisfy the override but is not used, since the
        ''' activity declares no arguments to read.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As AvailableBatchDesignListRow()
            Dim result As AvailableBatchDesignListRow() = AvailableBatchDesignList.GetRows(provider)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Available Batch Design List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batch designs available for a given user."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
