' Splits a web API connection string into its parts and sets each part as a workflow output, so
' later activities can use the URL, names and credentials separately. All of this happens
' synchronously in one Execute step, with no service call.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(ParseWebApiConnectionString), "Eltelix.DorveTec.Workflow.CatalogActivities.xmlfileToolbox.png")>
<Designer(GetType(MetaDataDrivenDesigner))>
Public NotInheritable Class ParseWebApiConnectionString
    Inherits CodeActivity

    <RequiredArgument()> Public Property ConnectionString As InArgument(Of String)
    Public Property Url As OutArgument(Of String)
    Public Property DatabaseKey As OutArgument(Of String)
    Public Property ApplicationName As OutArgument(Of String)
    Public Property Password As OutArgument(Of String)
    Public Property UserName As OutArgument(Of String)

    Protected Overrides Sub Execute(context As CodeActivityContext)
        Dim connectionStringValue As String = context.GetValue(Of String)(Me.ConnectionString)
        Dim builder As New ServiceConnectionStringBuilder(connectionStringValue)
        Me.Url.Set(context, builder.Url)
        Me.ApplicationName.Set(context, builder.ApplicationName)
        ' The builder's DatabaseName property feeds the output named DatabaseKey; the two names
        ' differ but carry the same value.
        Me.DatabaseKey.Set(context, builder.DatabaseName)
        Me.Password.Set(context, builder.Password)
        Me.UserName.Set(context, builder.UserName)
    End Sub
End Class
