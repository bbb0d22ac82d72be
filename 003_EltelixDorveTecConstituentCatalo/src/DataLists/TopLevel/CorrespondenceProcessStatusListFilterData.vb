' Single-setting filter for the correspondence process status list. BuildDataFormItemForFilter
' boxes StatusCode into a new DataFormItem under the key "StatusCode", and returns Nothing if the
' item ends up with no values.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class CorrespondenceProcessStatusListFilterData
        
        ''' <summary>
        ''' This field is neither initialized nor Nullable, so a new filter carries Completed, the
        ''' enum's zero value, until a caller picks another status.
        ''' </summary>
        Private _StatusCode As StatusCodeVALUES
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property StatusCode As StatusCodeVALUES
            Get
                Return Me._StatusCode
            End Get
            Set
                Me._StatusCode = value
            End Set
        End Property
        
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim item As DataFormItem = New DataFormItem
            Dim value As Object = Nothing
            value = Me.StatusCode
            item.SetValueIfNotNull("StatusCode", value)
            If ((item.Values Is Nothing)  _
                        OrElse (item.Values.Count = 0)) Then
                Return Nothing
            End If
            Return item
        End Function
        
        ''' <summary>
        ''' The members are numbered 0 to 2. Because Completed is 0, it is the value an unset
        ''' _StatusCode holds.
        ''' </summary>
        Public Enum StatusCodeVALUES
            
            Completed = 0
            
            Running = 1
            
            Did_Not_Finish = 2
        End Enum
    End Class
End Namespace
