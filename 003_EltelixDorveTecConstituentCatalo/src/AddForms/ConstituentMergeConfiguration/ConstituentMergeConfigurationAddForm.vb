' Wraps one add data form for a constituent merge configuration with four fields.
' ConstituentMergeConfigurationAddForm makes load requests from its spec id and loads them through
' DataFormServices.GetFormData into a ConstituentMergeConfigurationAddFormData. That data class
' fills MERGETASKS, NAME, DESCRIPTION and CONFIGURATION from a DataFormItem in SetValues and
' writes the same four back in BuildDataFormItemForSave, so a load followed by ToDataFormItem
' keeps each field that was set. Option Strict is on here, so every conversion is checked at
' compile time.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentMergeConfiguration

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationAddForm

        ''' <summary>
        ''' Shared spec id returned by SpecId and by the data class's DataFormInstanceID; only a
        ''' shared constructor could assign it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' The private constructor leaves only the shared members usable.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return ConstituentMergeConfigurationAddForm._specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentMergeConfigurationAddForm._specId)
        End Function

        ''' <summary>
        ''' Unlike the letter form, there is no context-record overload; callers who need one set it
        ''' on the request themselves.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituentMergeConfigurationAddFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentMergeConfigurationAddFormData
            Return DataFormServices.GetFormData(Of ConstituentMergeConfigurationAddFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationAddFormData
        Inherits AddFormData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A Nothing reply or reply item leaves all four properties at their defaults.
        ''' </summary>
        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            Me.New()
            If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(dfi As DataFormItem)
            Me.New()
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Passes the XML text to the string overload of SetValuesFromDataFormItem, not the
        ''' DataFormItem one below.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)
            Me.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property [MERGETASKS] As Guid?

        Public Property [NAME] As String

        Public Property [DESCRIPTION] As String

        Public Property [CONFIGURATION] As String

        ''' <summary>
        ''' Returns the same spec id used for loading, so a save goes to the form that was loaded.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituentMergeConfigurationAddForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each lookup assigns a property only when it succeeds, so fields absent from dfi keep
        ''' their current values.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)

            If dfi Is Nothing Then Return

            Dim dateInternal As Date?

            Dim guidInternal As Guid

            Dim objInternal As Object = Nothing
            Dim fieldInternal As DataFormFieldValue = Nothing
            Dim strInternal As String = Nothing

            ' Reset so the output variable starts fresh for this lookup.
            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MERGETASKS", guidInternal)) Then
                Me.MERGETASKS = guidInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAME", strInternal)) Then
                Me.NAME = strInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strInternal)) Then
                Me.DESCRIPTION = strInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CONFIGURATION", strInternal)) Then
                Me.CONFIGURATION = strInternal
            End If

        End Sub

        ''' <summary>
        ''' Boxing an unset MERGETASKS gives Nothing, so SetValueIfNotNull omits it; strings set to
        ''' Nothing are omitted the same way.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem

            Dim returnValue As New DataFormItem()

            Dim objInternal As Object
            objInternal = Nothing

            objInternal = Me.MERGETASKS
            returnValue.SetValueIfNotNull("MERGETASKS", objInternal)

            objInternal = Me.NAME
            returnValue.SetValueIfNotNull("NAME", objInternal)

            objInternal = Me.DESCRIPTION
            returnValue.SetValueIfNotNull("DESCRIPTION", objInternal)

            objInternal = Me.CONFIGURATION
            returnValue.SetValueIfNotNull("CONFIGURATION", objInternal)

            Return returnValue
        End Function

        ''' <summary>
        ''' Routes the base-class hook through SetValues and its Nothing guard.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
