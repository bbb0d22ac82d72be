' Gives a workflow designer whose icon comes from an image resource named by the activity's
' ActivityToolboxInfoAttribute. When the designer gets a model item, OnModelItemChanged asks
' GetImageStream for a stream. GetImageStream reads the attribute through GetToolBoxAttribute and
' searches the activity's assembly resources. The image is then wrapped in a drawing brush and set
' as the Icon. If any step finds nothing, the existing icon is kept.
Imports System.Activities.Presentation
Imports System.Drawing
Imports System.Windows
Imports System.Activities.Presentation.Model
Imports System.Reflection
Imports System.IO
Imports System.Windows.Media
Imports System.Drawing.Imaging
Imports System.Resources
Imports System.Windows.Media.Imaging

Public Class MetaDataDrivenDesigner : Inherits ActivityDesigner

    Protected Overrides Sub OnModelItemChanged(ByVal newItem As Object)
        MyBase.OnModelItemChanged(newItem)

        Dim mi As ModelItem = TryCast(newItem, ModelItem)
        If (mi Is Nothing) Then
            Return
        End If

        Dim activityType As Type = mi.ItemType
        Dim stream As Stream = Me.GetImageStream(activityType)
        If (stream IsNot Nothing) Then
            ' The image is drawn into a 16x16 rectangle whatever its pixel size.
            Dim size As New System.Windows.Size(16, 16)
            Dim rc As New Rect(size)
            Dim bi As BitmapImage = BuildImageSource(stream)
            Dim imageDrawing As New System.Windows.Media.ImageDrawing()
            imageDrawing.Rect = rc
            imageDrawing.ImageSource = bi
            Dim drawBrush As New DrawingBrush()
            drawBrush.Drawing = imageDrawing
            Me.Icon = drawBrush
        End If

    End Sub

    Private Function BuildImageSource(ByVal stream As Stream) As BitmapImage

        Dim bi As New BitmapImage
        bi.BeginInit()
        bi.StreamSource = stream
        bi.EndInit()
        Return bi

    End Function

    Private Function GetImageStream(ByVal activityType As Type) As Stream
        If (activityType Is Nothing) Then
            Return Nothing
        End If

        Dim ati As ActivityToolboxInfoAttribute = Me.GetToolBoxAttribute(activityType)
        If (ati Is Nothing) Then
            Return Nothing
        End If

        ' Newly created activities within DorveTec store an image in the resources.
        Dim imageKey As String = ati.ImageKey
        If String.IsNullOrEmpty(imageKey) Then
            Return Nothing
        End If

        Dim localImageKey As String = ""
        ' A key ending in Toolbox.png gets a designer variant, for example
        ' X.calendarscheduleToolbox.png becomes X.calendarscheduleActivity.png. EndsWith ignores
        ' case but Replace does not, so a key ending in toolbox.png leaves the local key equal to
        ' the original key.
        If (imageKey.EndsWith("Toolbox.png", StringComparison.InvariantCultureIgnoreCase)) Then
            localImageKey = imageKey.Replace("Toolbox.png", "Activity.png")
        End If

        Dim matchingValue As String = Nothing
        ' Names are sorted and the first one equal to either key wins. With the same prefix, the
        ' Activity.png name sorts before Toolbox.png, so the designer image is preferred when both
        ' exist. An empty local key matches no name.
        For Each item As String In From n In activityType.Assembly.GetManifestResourceNames Order By n
            If (String.Equals(item, localImageKey, StringComparison.InvariantCultureIgnoreCase)) Then
                matchingValue = localImageKey
            ElseIf (String.Equals(item, imageKey, StringComparison.InvariantCultureIgnoreCase)) Then
                matchingValue = imageKey
            End If

            If (Not String.IsNullOrEmpty(matchingValue)) Then
                Exit For
            End If
        Next
        If Not String.IsNullOrEmpty(matchingValue) Then
            Return activityType.Assembly.GetManifestResourceStream(matchingValue)
        End If

        Return Nothing
    End Function

    Private Function GetToolBoxAttribute(ByVal activityType As Type) As ActivityToolboxInfoAttribute
        Dim att As Type = GetType(ActivityToolboxInfoAttribute)
        ' Inherited attributes are included, so a derived activity without its own attribute uses
        ' its base class's attribute.
        Dim q() As Object = activityType.GetCustomAttributes(att, True)
        If ((q IsNot Nothing) AndAlso (q.Length > 0)) Then
            Return DirectCast(q(0), ActivityToolboxInfoAttribute)
        End If
        Return Nothing
    End Function
End Class
