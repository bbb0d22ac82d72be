' Produces a service connection string for later activities, starting from InitialConnectionString
' when it is non-empty and laying the activity's inputs over it. Url and the application name are
' always written. The database key, password and user name replace the starting values only when
' they are non-empty.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Xaml
Imports Eltelix.DorveTec.WebAPI
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.MetaDataDrivenDesigner)), ActivityToolboxInfo("Eltelix Web Service Activities", GetType(BuildWebApiConnectionString), "Eltelix.DorveTec.Workflow.CatalogActivities.xmlfileToolbox.png")>
Public NotInheritable Class BuildWebApiConnectionString
	Inherits CodeActivity(Of String)

	#Region "Arguments"

	<RequiredArgument>
	Public Property Url As InArgument(Of String)

	<RequiredArgument>
	Public Property DatabaseKey As InArgument(Of String)

	Public Property ApplicationName As InArgument(Of String)

	Public Property Password As InArgument(Of String)

	Public Property UserName As InArgument(Of String)

	Public Property InitialConnectionString As InArgument(Of String)

	#End Region

	Protected Overrides Function [Execute](context As CodeActivityContext) As String
		Dim initialValue As String = InitialConnectionString.Get(context)
		Dim csb As ServiceConnectionStringBuilder
		If Not String.IsNullOrEmpty(initialValue) Then
			csb = New ServiceConnectionStringBuilder(initialValue)
		Else
			csb = New ServiceConnectionStringBuilder()
		End If

		' Url is assigned unconditionally, so it replaces any URL in the initial string, even when
		' the new value is empty.
		csb.Url = Url.Get(context)

		' use a default application name if none was provided.
		Dim appName As String = context.GetValue(ApplicationName)
		If String.IsNullOrEmpty(appName) Then
			appName = "Eltelix Workflow Activity"
		End If
		csb.ApplicationName = appName

		' DatabaseKey feeds the builder's DatabaseName. An empty key keeps whatever name the
		' initial string carried.
		Dim databaseKeyValue As String = context.GetValue(DatabaseKey)
		If Not String.IsNullOrEmpty(databaseKeyValue) Then
			csb.DatabaseName = databaseKeyValue
		End If

		Dim passwordValue As String = context.GetValue(Me.Password)
		If Not String.IsNullOrEmpty(passwordValue) Then
			csb.Password = passwordValue
		End If

		' Example: the initial string carries a user name and UserName is left blank, so that user
		' name survives into the result.
		Dim userNameValue As String = context.GetValue(Me.UserName)
		If Not String.IsNullOrEmpty(userNameValue) Then
			csb.UserName = userNameValue
		End If

		' save the connection string
		Return csb.ConnectionString
	End Function

End Class
