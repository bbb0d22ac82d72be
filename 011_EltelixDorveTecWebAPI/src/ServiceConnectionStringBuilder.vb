' Parses and builds connection strings that hold a service url, database name, application name
' and user credentials, stored as keys of DbConnectionStringBuilder. Each property reads its own
' key and returns an empty string when the key is absent. UserName and Password also fall back to
' the short keys uid and pwd.
Imports System.Data.Common

Public Class ServiceConnectionStringBuilder
    Inherits DbConnectionStringBuilder

    'defaults
    Public Sub New()
        ' Passing Nothing runs the main constructor with only the default values.
        Me.New(Nothing)
    End Sub
    Public Sub New(ByVal connectionString As String)

        MyBase.New()

        ' Defaults are set first, but setting ConnectionString on a DbConnectionStringBuilder
        ' clears all keys before it parses, so a supplied string replaces every default.
        Me.Url = ""
        Me.ApplicationName = "Eltelix.DorveTec.WebAPI"
        Me.DatabaseName = ""
        Me.UserName = ""
        Me.Password = ""

        If Not String.IsNullOrEmpty(connectionString) Then
            Me.ConnectionString = connectionString
        End If

        ' Because parsing discards the defaults, the application name is restored when the
        ' supplied string leaves it out or gives it empty.
        If String.IsNullOrEmpty(Me.ApplicationName) Then
            Me.ApplicationName = "Eltelix.DorveTec.WebAPI"
        End If

    End Sub

    'public properties

    Public Property Url() As String
        Get
            ' DbConnectionStringBuilder matches keys without regard to case, so "URL=" in a string
            ' is found here as well.
            If Me.ContainsKey("url") Then
                Return CType(MyBase.Item("url"), String)
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            MyBase.Item("url") = value
        End Set
    End Property

    Public Property DatabaseName() As String
        Get
            If Me.ContainsKey("databaseName") Then
                Return CType(MyBase.Item("databaseName"), String)
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            MyBase.Item("databaseName") = value
        End Set
    End Property


    Public Property ApplicationName() As String
        Get
            If Me.ContainsKey("applicationName") Then
                Return CType(MyBase.Item("applicationName"), String)
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            MyBase.Item("applicationName") = value
        End Set
    End Property

    Public Property UserName() As String
        Get
            ' userName wins over uid when both are present, and the setter always writes userName.
            If Me.ContainsKey("userName") Then
                Return CType(MyBase.Item("userName"), String)

            ElseIf Me.ContainsKey("uid") Then
                Return CType(MyBase.Item("uid"), String)

            Else
                Return String.Empty

            End If
        End Get
        Set(ByVal value As String)
            MyBase.Item("userName") = value
        End Set
    End Property

    Public Property Password() As String
        Get
            ' password wins over pwd when both are present, and the setter always writes password.
            If Me.ContainsKey("password") Then
                Return CType(MyBase.Item("password"), String)

            ElseIf Me.ContainsKey("pwd") Then
                Return CType(MyBase.Item("pwd"), String)

            Else
                Return String.Empty

            End If
        End Get
        Set(ByVal value As String)
            MyBase.Item("password") = value
        End Set
    End Property


End Class
