' Provides an activity that only writes workflow argument values onto a CountryEditForm3Data
' object, without loading or saving it. It carries the same seven arguments as the combined
' CountryEditForm3 activity. The FormDataAssignValues base class supplies the form data object
' that AssignValuesToFormData fills.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Country
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryEditForm3 (Assign Values)")>
Public NotInheritable Class CountryEditForm3AssignValues
Inherits FormDataAssignValues(Of CountryEditForm3Data)

    Public Property DESCRIPTION As InArgument(Of System.String)

    Public Property ABBREVIATION As InArgument(Of System.String)

    Public Property COUNTRYADDRESSFORMATID As InArgument(Of System.Guid?)

    Public Property INACTIVE As InArgument(Of Boolean?)

    Public Property ALLOWVALIDATION As InArgument(Of Boolean?)

    Public Property VALIDATIONCOUNTRYCODE As InArgument(Of CountryEditForm3Data.VALIDATIONCOUNTRYCODEVALUES)

    Public Property [DEFAULT] As InArgument(Of Boolean?)

    ''' <summary>
    ''' Fields are overwritten only for arguments with a bound expression. For example, binding just
    ''' DESCRIPTION and DEFAULT changes those two fields and leaves the other five as they were. A
    ''' bound expression that yields Nothing still replaces its field with Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CountryEditForm3Data)

        If (Me.DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If

        If (Me.ABBREVIATION.Expression IsNot Nothing) Then
            fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
        End If

        If (Me.COUNTRYADDRESSFORMATID.Expression IsNot Nothing) Then
            fd.COUNTRYADDRESSFORMATID = Me.COUNTRYADDRESSFORMATID.Get(context)
        End If

        If (Me.INACTIVE.Expression IsNot Nothing) Then
            fd.INACTIVE = Me.INACTIVE.Get(context)
        End If

        If (Me.ALLOWVALIDATION.Expression IsNot Nothing) Then
            fd.ALLOWVALIDATION = Me.ALLOWVALIDATION.Get(context)
        End If

        If (Me.VALIDATIONCOUNTRYCODE.Expression IsNot Nothing) Then
            fd.VALIDATIONCOUNTRYCODE = Me.VALIDATIONCOUNTRYCODE.Get(context)
        End If

        If (Me.DEFAULT.Expression IsNot Nothing) Then
            fd.DEFAULT = Me.DEFAULT.Get(context)
        End If

    End Sub
End Class

End Namespace
