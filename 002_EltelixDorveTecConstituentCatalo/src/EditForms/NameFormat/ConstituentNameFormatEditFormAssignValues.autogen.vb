' Workflow activity that writes workflow values into a ConstituentNameFormatEditFormData instance
' it receives; it does not load or save anything itself. It has the same six arguments and the
' same per-field checks as ConstituentNameFormatEditForm. This lets a workflow place the load, the
' changes and the save as separate steps.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormat

Namespace EditForms.NameFormat
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNameFormatEditForm (Assign Values)")> _
  Public NotInheritable Class ConstituentNameFormatEditFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentNameFormatEditFormData)

    ''' <summary>
    ''' The argument names match the form data fields one for one, and each argument is copied only
    ''' into the field of the same name.
    ''' </summary>
    Public Property NAMEFORMATFUNCTIONID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property NAMEFORMATTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property PRIMARYADDRESSEE As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property PRIMARYSALUTATION As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property CUSTOMNAME As InArgument(Of String)

    Public Property SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' Only fields whose argument has a bound expression are overwritten. For example, if fd
    ''' arrives with SITEID set and SITEID is left unbound, the site is kept.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As ConstituentNameFormatEditFormData)
        If (Not (Me.NAMEFORMATFUNCTIONID.Expression) is Nothing) 
            fd.NAMEFORMATFUNCTIONID = Me.NAMEFORMATFUNCTIONID.Get(context)

        End If

        If (Not (Me.NAMEFORMATTYPECODEID.Expression) is Nothing) 
            fd.NAMEFORMATTYPECODEID = Me.NAMEFORMATTYPECODEID.Get(context)

        End If

        If (Not (Me.PRIMARYADDRESSEE.Expression) is Nothing) 
            fd.PRIMARYADDRESSEE = Me.PRIMARYADDRESSEE.Get(context)

        End If

        If (Not (Me.PRIMARYSALUTATION.Expression) is Nothing) 
            fd.PRIMARYSALUTATION = Me.PRIMARYSALUTATION.Get(context)

        End If

        If (Not (Me.CUSTOMNAME.Expression) is Nothing) 
            fd.CUSTOMNAME = Me.CUSTOMNAME.Get(context)

        End If

        ' Because SITEID is a Nullable Guid, a bound expression that yields Nothing clears the
        ' site instead of keeping it.
        If (Not (Me.SITEID.Expression) is Nothing) 
            fd.SITEID = Me.SITEID.Get(context)

        End If

    End Sub

  End Class
End Namespace
