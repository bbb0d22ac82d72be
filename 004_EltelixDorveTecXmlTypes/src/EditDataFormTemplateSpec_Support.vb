Partial Public NotInheritable Class EditDataFormTemplateSpec

    ''' <summary>
    ''' Mirrors the DefaultValue attributes. The serializer leaves absent attributes at these
    ''' constructor values.
    ''' </summary>
    Public Sub New()
        ' Set the initial value to HasID to true.
        Me.HasID = True
        'Set the initial value to SecurityUIDisplayFeature to true.
		Me.SecurityUIDisplayFeature = True
        Me.HelpKey = ""
		Me.BPSecurityRecordIDIsParameterSetID = False
        Me.FormHeader = ""
		Me.FormHeaderResourceKey = ""
		Me.NoSecurityRequired = False
        Me.NameUIOverride = ""
    End Sub
End Class
