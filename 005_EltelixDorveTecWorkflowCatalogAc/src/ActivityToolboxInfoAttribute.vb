Imports System.Drawing
Imports System.Reflection
Imports System.IO

''' <summary>
''' Class used to setup a tab category in the toolbox. Used on activities with a ActivityToolboxInfo attribute.
''' </summary>
''' <remarks></remarks>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
Public Class ActivityToolboxInfoAttribute : Inherits Attribute

    ''' <summary>
    ''' ActivityToolboxInfoAttribute default constructor.
    ''' </summary>
    ''' <param name="type"></param>
    ''' <param name="imageKey"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal type As Type, ByVal imageKey As String)
        ' Display name and tab name stay Nothing with this overload.
        _type = type
        _imageKey = imageKey
    End Sub

    ''' <summary>
    ''' ActivityToolboxInfoAttribute constructor used to provide an activity-specific image.
    ''' </summary>
    ''' <param name="type"></param>
    ''' <param name="imageKey"></param>
    ''' <param name="displayName"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal type As Type, ByVal imageKey As String, ByVal displayName As String)
        ' Tab name stays Nothing with this overload.
        _type = type
        _imageKey = imageKey
        _displayName = displayName
    End Sub

    ''' <summary>
    ''' ActivityToolboxInfoAttribute constructor used to provide an activity-specific tab assignment.
    ''' </summary>
    ''' <param name="tabName"></param>
    ''' <param name="type"></param>
    ''' <param name="imageKey"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabName As String, ByVal type As Type, ByVal imageKey As String)
        ' tabName comes first, so this (String, Type, String) overload stays distinct from
        ' (Type, String, String), which takes a display name.
        _type = type
        _imageKey = imageKey
        _tabName = tabName
    End Sub

    ''' <summary>
    ''' ActivityToolboxInfo constructor used to provide both an image key ('displayName') and tab assignment ('tabName').
    ''' </summary>
    ''' <param name="tabName"></param>
    ''' <param name="type"></param>
    ''' <param name="imageKey"></param>
    ''' <param name="displayName"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabName As String, ByVal type As Type, ByVal imageKey As String, ByVal displayName As String)
        _type = type
        _imageKey = imageKey
        _displayName = displayName
        _tabName = tabName
    End Sub

    ' properties
    Private _type As Type
    ''' <summary>
    ''' The type whose assembly holds the image resource named by ImageKey.
    ''' </summary>
    Public ReadOnly Property Type() As Type
        Get
            Return _type
        End Get
    End Property

    Private _imageKey As String
    ''' <summary>
    ''' A full manifest resource name, used exactly as given by GetImage. The designer also
    ''' derives an "Activity.png" variant from a name ending in "Toolbox.png".
    ''' </summary>
    Public ReadOnly Property ImageKey() As String
        Get
            Return _imageKey
        End Get
    End Property

    Private _displayName As String
    Public ReadOnly Property DisplayName() As String
        Get
            Return _displayName
        End Get
    End Property

    Private _tabName As String
    Public ReadOnly Property TabName() As String
        Get
            Return _tabName
        End Get
    End Property

    ''' <summary>
    ''' Used to get the activity toolbox icon. Tries to find resource for 16x16 toolbox image. 
    ''' If that fails, returns default activity icon.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetImage() As Image
        ' Len returns 0 for Nothing, so a missing or empty key falls through to the default
        ' image without an exception.
        If (Me._type IsNot Nothing AndAlso Len(Me._imageKey) > 0) Then
            ' Any failure reading or decoding the resource is swallowed, and the default image
            ' is used.
            Try
                ' Newly created activities within DorveTec store an image in the resources.
                Dim stream As Stream = _type.Assembly.GetManifestResourceStream(Me._imageKey)
                If (stream IsNot Nothing) Then
                    ' The stream is left open, because an image loaded from a stream needs
                    ' that stream open for as long as the image is used.
                    Return Bitmap.FromStream(stream)
                End If
            Catch
            End Try
        End If
        ' Reached when there is no type, no key, no matching resource, or a decode failure.
        Return GetDefaultActivityImage()
    End Function

    ''' <summary>
    ''' Gets the default activity image (a simple blue component).
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDefaultActivityImage() As Image
        Try
            ' The default icon always comes from this assembly, not from the activity's own
            ' assembly.
            Dim stream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("Eltelix.DorveTec.Workflow.CatalogActivities.activity.png")
            If (stream IsNot Nothing) Then
                Return Bitmap.FromStream(stream)
            End If
        Catch
        End Try
        ' Callers get Nothing if even the default resource is missing or unreadable.
        Return Nothing
    End Function

End Class
