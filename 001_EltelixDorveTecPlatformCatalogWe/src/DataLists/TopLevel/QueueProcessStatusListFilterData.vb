' Holds the status filter for the queue process status list and turns it into the request
' parameters that QueueProcessStatusList.GetRows attaches.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueProcessStatusListFilterData

        Public Enum StatusCodeVALUES
            Completed = 0
            Running = 1
            Did_Not_Finish = 2
        End Enum

        ''' <summary>
        ''' Has no initializer, so it starts at 0, which is Completed. A new filter therefore asks
        ''' for Completed unless the caller changes it.
        ''' </summary>
        Private _StatusCode As StatusCodeVALUES
        Public Property [StatusCode]() As StatusCodeVALUES
            Get
                Return _StatusCode
            End Get
            Set(ByVal value As StatusCodeVALUES)
                _StatusCode = value
            End Set
        End Property

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retval As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim val As Object = Nothing
            val = Me.StatusCode
            ' The boxed enum is never Nothing, so StatusCode is always offered to the form.
            retval.SetValueIfNotNull("StatusCode", val)
            If retval.Values Is Nothing OrElse retval.Values.Count = 0 Then
                Return Nothing
            End If
            Return retval
        End Function
    End Class

End Namespace
