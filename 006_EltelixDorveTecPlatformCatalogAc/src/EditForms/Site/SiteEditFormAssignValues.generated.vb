' Supplies a site form activity that only assigns bound workflow argument values onto
' SiteEditFormData. It has the same six arguments and skip rules as the assignment in
' SiteEditForm, but no load step or catalog spec text.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Site

#End Region

#Region " SiteEditFormAssignValues "

Namespace EditForms.Site
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SiteEditForm (Assign Values)")>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
Public NotInheritable Class SiteEditFormAssignValues
    Inherits FormDataAssignValues(Of SiteEditFormData)

#Region " Properties "

#Region " NAME "

    Public Property NAME As InArgument(Of System.String)

#End Region
#Region " SHORTNAME "

    Public Property SHORTNAME As InArgument(Of System.String)

#End Region
#Region " SITEID "

    Public Property SITEID As InArgument(Of System.String)

#End Region
#Region " ACRONYM "

    Public Property ACRONYM As InArgument(Of System.String)

#End Region
#Region " SITETYPECODEID "

    ''' <summary>
    ''' Nullable, so the code id can be cleared by binding an expression that yields Nothing.
    ''' </summary>
    Public Property SITETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

#End Region
#Region " DESCRIPTION "

    Public Property DESCRIPTION As InArgument(Of System.String)

#End Region

#End Region

#Region " Overridden "

    ''' <summary>
    ''' Fields are copied in declaration order, each only when its argument has an expression.
    ''' Unbound ones leave fd untouched, so an activity with no bindings at all changes nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SiteEditFormData)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If

        If SHORTNAME.Expression IsNot Nothing Then
            fd.SHORTNAME = SHORTNAME.Get(context)
        End If

        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If

        If ACRONYM.Expression IsNot Nothing Then
            fd.ACRONYM = ACRONYM.Get(context)
        End If

        If SITETYPECODEID.Expression IsNot Nothing Then
            fd.SITETYPECODEID = SITETYPECODEID.Get(context)
        End If

        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Public parameterless constructor that defers to the base class, so the activity can be
    ''' created without arguments.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#End Region

End Class

End Namespace
#End Region
