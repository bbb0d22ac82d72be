' Holds the criteria for the duplicate-constituent search: a key name, first name, address block,
' post code and an organization indicator. BuildDataFormItemForFilter hands each one to
' SetValueIfNotNull under keys that repeat the property names, including the ADDRESS_ prefix. It
' returns Nothing when the item ends up with no values. No field has an initial value, so every
' key starts as Nothing.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform
Imports Eltelix.DorveTec.WebAPI


Namespace SearchLists.Constituent

  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class ConstituentBatchDuplicateConstituentSearchFilterData
        Dim _KEYNAME As String
        Dim _FIRSTNAME As String
        Dim _ADDRESS_ADDRESSBLOCK As String
        Dim _ADDRESS_POSTCODE As String
        ''' <summary>
        ''' ISORGANIZATION is a Nullable Byte, not a Boolean. A set value such as 1 boxes to a Byte
        ''' 1, and Nothing boxes to Nothing.
        ''' </summary>
        Dim _ISORGANIZATION As System.Nullable(Of Byte)
        
    Public Property KEYNAME As String
    Get
                Return _KEYNAME
    End Get
                Set(ByVal value As String)
                _KEYNAME = value

            End Set
        End Property
    
    Public Property FIRSTNAME As String
    Get
                Return _FIRSTNAME
    End Get
                Set(ByVal value As String)
                _FIRSTNAME = value

            End Set
        End Property
    
    Public Property ADDRESS_ADDRESSBLOCK As String
    Get
                Return _ADDRESS_ADDRESSBLOCK
    End Get
                Set(ByVal value As String)
                _ADDRESS_ADDRESSBLOCK = value

            End Set
        End Property
    
    Public Property ADDRESS_POSTCODE As String
    Get
                Return _ADDRESS_POSTCODE
    End Get
                Set(ByVal value As String)
                _ADDRESS_POSTCODE = value

            End Set
        End Property
    
    Public Property ISORGANIZATION As System.Nullable(Of Byte)
    Get
                Return _ISORGANIZATION
    End Get
                Set(ByVal value As System.Nullable(Of Byte))
                _ISORGANIZATION = value

            End Set
        End Property
    
    ''' <summary>
    ''' The order of the SetValueIfNotNull calls matches the field order, and each key must stay
    ''' spelled exactly like its property.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter As DataFormItem
          Dim df As New DataFormItem
          Dim val As Object = Nothing

            val = KEYNAME
            df.SetValueIfNotNull("KEYNAME", val)
            val = FIRSTNAME
            df.SetValueIfNotNull("FIRSTNAME", val)
            val = ADDRESS_ADDRESSBLOCK
            df.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", val)
            val = ADDRESS_POSTCODE
            df.SetValueIfNotNull("ADDRESS_POSTCODE", val)
            val = ISORGANIZATION
            df.SetValueIfNotNull("ISORGANIZATION", val)
        ' This check alone decides between returning a filter and returning Nothing. The caller
        ' then assigns whichever comes back to request.Filter.
        If df.Values Is Nothing OrElse df.Values.Count = 0 Then Return Nothing
        Return df
    End Function
    End Class
End Namespace
