#Region " Imports "
Imports System.Xml.Serialization
#End Region

Partial Public NotInheritable Class FeatureGroupSpec


    ''' <summary>
    ''' Mirrors DefaultValue "", so an absent attribute reads as empty instead of Nothing.
    ''' </summary>
    Public Sub New()
        ' Set the initial value to FeatureGroup.NameUIOverride to "".
        Me.NameUIOverride = ""
    End Sub
End Class
