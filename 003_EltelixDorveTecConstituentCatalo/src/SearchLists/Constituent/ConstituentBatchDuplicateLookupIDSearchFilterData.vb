' Holds the optional criteria for a duplicate search on lookup IDs and turns them into a
' DataFormItem filter. Callers set any of the five properties, then call
' BuildDataFormItemForFilter. That method passes each property to SetValueIfNotNull under a field
' name equal to the property's own name, and returns Nothing when the item ends up with no values.
' None of the properties has a default, so a new instance starts with every criterion set to
' Nothing.
Namespace SearchLists.Constituent

#If CONFIG = "Debug" Then
<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Partial Class ConstituentBatchDuplicateLookupIDSearchFilterData : End Class
#End If
''' <summary>
''' The class is sealed and serializable. Its only state is one private backing field per property,
''' and each setter stores the value with no checks.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class ConstituentBatchDuplicateLookupIDSearchFilterData

    ''' <summary>
    ''' The primary record ID value.
    ''' </summary>
    ''' <remarks>This is a uniqueidentifier.</remarks>
    Public Property [PRIMARYRECORDID]() As System.Nullable(Of System.Guid)
        Get
            Return _PRIMARYRECORDID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _PRIMARYRECORDID = value
        End Set
    End Property
    Private _PRIMARYRECORDID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' The lookup ID value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [LOOKUP_ID]() As String
        Get
            Return _LOOKUP_ID
        End Get
        Set(ByVal value As String)
            _LOOKUP_ID = value
        End Set
    End Property
    Private _LOOKUP_ID As String
    ''' <summary>
    ''' The keyname value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [KEYNAME]() As String
        Get
            Return _KEYNAME
        End Get
        Set(ByVal value As String)
            _KEYNAME = value
        End Set
    End Property
    Private _KEYNAME As String
    ''' <summary>
    ''' The firstname value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [FIRSTNAME]() As String
        Get
            Return _FIRSTNAME
        End Get
        Set(ByVal value As String)
            _FIRSTNAME = value
        End Set
    End Property
    Private _FIRSTNAME As String
    ''' <summary>
    ''' The constituent type code value.
    ''' </summary>
    ''' <remarks>This is a tinyint.</remarks>
    Public Property [CONSTITUENTTYPECODE]() As System.Nullable(Of Byte)
        Get
            Return _CONSTITUENTTYPECODE
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            _CONSTITUENTTYPECODE = value
        End Set
    End Property
    ''' <summary>
    ''' Byte limits the type code to 0 through 255, and Nothing leaves it unset.
    ''' </summary>
    Private _CONSTITUENTTYPECODE As System.Nullable(Of Byte)

    ''' <summary>
    ''' Being Friend, only code in this assembly can call it. Each call builds a new DataFormItem
    ''' from the current property values, so later setter calls change only this object's fields and
    ''' not an item already returned.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim filterItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim value As Object = Nothing
        ' Assigning a Nullable to Object boxes it: a Nullable with no value becomes Nothing, and
        ' one with a value becomes a plain Guid or Byte, so SetValueIfNotNull receives a null
        ' reference for an unset property.
        value = Me.[PRIMARYRECORDID]
        filterItem.SetValueIfNotNull("PRIMARYRECORDID", value)
        value = Me.[LOOKUP_ID]
        filterItem.SetValueIfNotNull("LOOKUP_ID", value)
        value = Me.[KEYNAME]
        filterItem.SetValueIfNotNull("KEYNAME", value)
        value = Me.[FIRSTNAME]
        filterItem.SetValueIfNotNull("FIRSTNAME", value)
        value = Me.[CONSTITUENTTYPECODE]
        filterItem.SetValueIfNotNull("CONSTITUENTTYPECODE", value)
        ' A Values collection that is Nothing and one with a Count of 0 both count as no criteria,
        ' so the method returns Nothing rather than an empty item.
        If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then
            Return Nothing
        Else
            Return filterItem
        End If
    End Function
End Class

End Namespace
