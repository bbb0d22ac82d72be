' Provides a workflow activity that only fills fields of an existing SelectionEditDataFormData
' from bound workflow arguments, with no load or catalog spec text. Its four arguments and copy
' rules match those of SelectionEditDataForm.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Selection

#End Region

#Region " SelectionEditDataFormAssignValues "

Namespace EditForms.Selection
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SelectionEditDataForm (Assign Values)")>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
Public NotInheritable Class SelectionEditDataFormAssignValues
    Inherits FormDataAssignValues(Of SelectionEditDataFormData)

#Region " Properties "

#Region " NAME "

    Public Property NAME As InArgument(Of System.String)

#End Region
#Region " DESCRIPTION "

    Public Property DESCRIPTION As InArgument(Of System.String)

#End Region
#Region " USEINQUERYDESIGNER "

    Public Property USEINQUERYDESIGNER As InArgument(Of System.Nullable(Of System.Boolean))

#End Region
#Region " ACTIVE "

    Public Property ACTIVE As InArgument(Of System.Nullable(Of System.Boolean))

#End Region

#End Region

#Region " Overridden "

    ''' <summary>
    ''' Each of the four fields is written only when its argument has an expression. For example,
    ''' binding just ACTIVE to True changes ACTIVE and keeps NAME, DESCRIPTION and
    ''' USEINQUERYDESIGNER as they were in fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SelectionEditDataFormData)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If

        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

        If USEINQUERYDESIGNER.Expression IsNot Nothing Then
            fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
        End If

        If ACTIVE.Expression IsNot Nothing Then
            fd.ACTIVE = ACTIVE.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Parameterless constructor that only calls the base one, so the activity can be created
    ''' without arguments, as the toolbox and markup do.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#End Region

End Class

End Namespace
#End Region
