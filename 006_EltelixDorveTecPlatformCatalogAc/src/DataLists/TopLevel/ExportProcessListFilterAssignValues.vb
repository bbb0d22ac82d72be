Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
''' <summary>
''' A child activity of ExportProcessListLoad which is used to assign values from the workflow to the datalist filters
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                "ExportProcessList (Filter Assign Values)")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessListFilterAssignValues

        Inherits DataListFilterAssignValues(Of ExportProcessListFilterData)

            '''<summary>
            '''For sites that contain pages with a site reference (such as an opportunity form page in Constituent Development), this property is necessary to filter the lists based on the site. If the datalist is not for a site filtered list, then leave this property unassigned.
            '''</summary>
        Public Property SITEFILTERMODE As InArgument(Of ExportProcessListFilterData.SITEFILTERMODEVALUES)

        ''' <summary>
        ''' SITEFILTERMODE is the only field copied. Any other fields on fd keep whatever values
        ''' they already have.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ExportProcessListFilterData)

            ' The value is copied only when the argument is bound. An unassigned argument leaves
            ' fd's site filter mode untouched rather than setting it to the enum's default.
            If Not SITEFILTERMODE.Expression Is Nothing Then
                fd.SITEFILTERMODE = SITEFILTERMODE.Get(context)
            End If
        End Sub

End Class
End Namespace
