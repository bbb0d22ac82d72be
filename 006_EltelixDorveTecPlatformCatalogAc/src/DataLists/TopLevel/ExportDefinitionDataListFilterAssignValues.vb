Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
''' <summary>
''' A child activity of ExportDefinitionDataListLoad which is used to assign values from the workflow to the datalist filters
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                "ExportDefinitionDataList (Filter Assign Values)")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportDefinitionDataListFilterAssignValues

        Inherits DataListFilterAssignValues(Of ExportDefinitionDataListFilterData)

            '''<summary>
            '''For sites that contain pages with a site reference (such as an opportunity form page in Constituent Development), this property is necessary to filter the lists based on the site. If the datalist is not for a site filtered list, then leave this property unassigned.
            '''</summary>
        Public Property SITEFILTERMODE As InArgument(Of ExportDefinitionDataListFilterData.SITEFILTERMODEVALUES)
        ''' <summary>
        ''' This argument is nullable. A bound expression that yields Nothing clears RECORDTYPEID on
        ''' the filter instead of keeping its earlier value.
        ''' </summary>
        Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of Guid))


        ''' <summary>
        ''' Copies only the arguments that are bound. Any field whose argument is left unassigned
        ''' keeps its current value on fd and is never reset to the type's default.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ExportDefinitionDataListFilterData)

            ' Expression is Nothing only when no binding was made. A literal value still counts as
            ' bound and is copied.
            If Not SITEFILTERMODE.Expression Is Nothing Then
                fd.SITEFILTERMODE = SITEFILTERMODE.Get(context)
            End If
            If Not RECORDTYPEID.Expression Is Nothing Then
                fd.RECORDTYPEID = RECORDTYPEID.Get(context)
            End If
        End Sub

End Class
End Namespace
