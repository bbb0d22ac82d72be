' Returns every batch design together with its display-total-amount setting. It calls
' BatchDesignDisplayTotalAmountList.GetRows with the service provider alone and passes the array
' back as the activity's result. Fixed strings supply the catalog name and description, and the
' context record type is empty, with no record id taken.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Returns a list of all batch designs and their whether to display total amount.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchDesignDisplayTotalAmountList (Load)"), _
      Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class BatchDesignDisplayTotalAmountListLoad
        Inherits DataListLoad(Of BatchDesignDisplayTotalAmountListRow)

        ''' <summary>
        ''' The WebAPI-qualified provider type is the same DorveTecWebServiceProvider the other
        ''' loads use. The context parameter goes unused because the activity has no arguments to
        ''' read from it.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As BatchDesignDisplayTotalAmountListRow()
            Dim result As BatchDesignDisplayTotalAmountListRow() = BatchDesignDisplayTotalAmountList.GetRows(provider)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Design Display Total Amount List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batch designs and their whether to display total amount."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
