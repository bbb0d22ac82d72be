' Holds the field values of the constituent attribute edit form and converts them to and from a
' DataFormItem. Loading runs through SetValues, which is reached from the reply and DataFormItem
' constructors and from the override of SetValuesFromDataFormItem. It copies each named field that
' is present in the item onto its property and leaves absent fields alone. Saving runs through
' ToDataFormItem, which builds a fresh item from the editable value fields and the comment only.
' DataFormInstanceID links the data to the spec identifier of ConstituentAttributeEditForm.
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.ConstituentAttribute
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentAttributeEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        
        #Region "Constructors"
        
        ''' <summary>
        ''' Starts with no record ID. Every property keeps its type default until it is set, so
        ''' BOOLEANVALUE is No and every nullable field has no value.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing,String))
        End Sub
        
        ''' <summary>
        ''' Used after a load call. The record ID always comes from request, so request must not be
        ''' Nothing. A missing reply, or a reply without a DataFormItem, just leaves every property
        ''' at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' The record ID comes from the base class's parameterless constructor. A Nothing item
        ''' produces an empty instance instead of an exception.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the raw XML to the base class's string overload. The DataFormItem overload of
        ''' SetValuesFromDataFormItem is overridden at the end of this class to route into
        ''' SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        #End Region
        
        #Region "Private member variables"
        
        ''' <summary>
        ''' The caption, the category description and ID, the data type code, the search list
        ''' catalog ID and the code table name are filled on load but are not written by
        ''' BuildDataFormItemForSave.
        ''' </summary>
        Private _HEADERCAPTION As String
        
        Private _ATTRIBUTECATEGORYDESCRIPTION As String
        
        Private _ATTRIBUTECATEGORYID As System.Nullable(Of Guid)
        
        Private _DATATYPECODE As System.Nullable(Of Int32)
        
        Private _STRINGVALUE As String
        
        Private _NUMBERVALUE As System.Nullable(Of Int32)
        
        Private _MONEYVALUE As System.Nullable(Of Decimal)
        
        Private _DATEVALUE As System.Nullable(Of DateTime)
        
        ''' <summary>
        ''' This field is not nullable, unlike the other value fields. It defaults to No (0) and can
        ''' never be absent, which affects what is sent on save.
        ''' </summary>
        Private _BOOLEANVALUE As ConstituentAttributeEditFormData.BOOLEANVALUEVALUES
        
        Private _CODETABLEVALUE As System.Nullable(Of Guid)
        
        ''' <summary>
        ''' Turned into its storage string on save, and rebuilt from a string or a direct cast on
        ''' load.
        ''' </summary>
        Private _FUZZYDATEVALUE As FuzzyDate
        
        Private _CONSTITUENTIDVALUE As System.Nullable(Of Guid)
        
        Private _HOURMINUTEVALUE As HourMinute
        
        Private _MEMOVALUE As String
        
        Private _COMMENT As String
        
        Private _CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of Guid)
        
        Private _CODETABLENAME As String
        #End Region
        
        #Region "Public sub-types"
        
        ''' <summary>
        ''' The numbers must stay 0 for No and 1 for Yes. SetValues casts a Byte straight to this
        ''' enum, and the save path sends the enum value as it is.
        ''' </summary>
        Public Enum BOOLEANVALUEVALUES
            
            No = 0
            
            Yes = 1
        End Enum
        #End Region
        
        #Region "Public properties"
        
        Public Property HEADERCAPTION() As String
            Get
                Return Me._HEADERCAPTION
            End Get
            Set
                Me._HEADERCAPTION = value
            End Set
        End Property
        
        Public Property ATTRIBUTECATEGORYDESCRIPTION() As String
            Get
                Return Me._ATTRIBUTECATEGORYDESCRIPTION
            End Get
            Set
                Me._ATTRIBUTECATEGORYDESCRIPTION = value
            End Set
        End Property
        
        Public Property ATTRIBUTECATEGORYID() As System.Nullable(Of Guid)
            Get
                Return Me._ATTRIBUTECATEGORYID
            End Get
            Set
                Me._ATTRIBUTECATEGORYID = value
            End Set
        End Property
        
        Public Property DATATYPECODE() As System.Nullable(Of Int32)
            Get
                Return Me._DATATYPECODE
            End Get
            Set
                Me._DATATYPECODE = value
            End Set
        End Property
        
        Public Property STRINGVALUE() As String
            Get
                Return Me._STRINGVALUE
            End Get
            Set
                Me._STRINGVALUE = value
            End Set
        End Property
        
        Public Property NUMBERVALUE() As System.Nullable(Of Int32)
            Get
                Return Me._NUMBERVALUE
            End Get
            Set
                Me._NUMBERVALUE = value
            End Set
        End Property
        
        Public Property MONEYVALUE() As System.Nullable(Of Decimal)
            Get
                Return Me._MONEYVALUE
            End Get
            Set
                Me._MONEYVALUE = value
            End Set
        End Property
        
        Public Property DATEVALUE() As System.Nullable(Of DateTime)
            Get
                Return Me._DATEVALUE
            End Get
            Set
                Me._DATEVALUE = value
            End Set
        End Property
        
        Public Property BOOLEANVALUE() As ConstituentAttributeEditFormData.BOOLEANVALUEVALUES
            Get
                Return Me._BOOLEANVALUE
            End Get
            Set
                Me._BOOLEANVALUE = value
            End Set
        End Property
        
        Public Property CODETABLEVALUE() As System.Nullable(Of Guid)
            Get
                Return Me._CODETABLEVALUE
            End Get
            Set
                Me._CODETABLEVALUE = value
            End Set
        End Property
        
        Public Property FUZZYDATEVALUE() As FuzzyDate
            Get
                Return Me._FUZZYDATEVALUE
            End Get
            Set
                Me._FUZZYDATEVALUE = value
            End Set
        End Property
        
        Public Property CONSTITUENTIDVALUE() As System.Nullable(Of Guid)
            Get
                Return Me._CONSTITUENTIDVALUE
            End Get
            Set
                Me._CONSTITUENTIDVALUE = value
            End Set
        End Property
        
        Public Property HOURMINUTEVALUE() As HourMinute
            Get
                Return Me._HOURMINUTEVALUE
            End Get
            Set
                Me._HOURMINUTEVALUE = value
            End Set
        End Property
        
        Public Property MEMOVALUE() As String
            Get
                Return Me._MEMOVALUE
            End Get
            Set
                Me._MEMOVALUE = value
            End Set
        End Property
        
        Public Property COMMENT() As String
            Get
                Return Me._COMMENT
            End Get
            Set
                Me._COMMENT = value
            End Set
        End Property
        
        Public Property CONSTITUENTSEARCHLISTCATALOGID() As System.Nullable(Of Guid)
            Get
                Return Me._CONSTITUENTSEARCHLISTCATALOGID
            End Get
            Set
                Me._CONSTITUENTSEARCHLISTCATALOGID = value
            End Set
        End Property
        
        Public Property CODETABLENAME() As String
            Get
                Return Me._CODETABLENAME
            End Get
            Set
                Me._CODETABLENAME = value
            End Set
        End Property
        #End Region
        
        #Region "Public methods"
        
        ''' <summary>
        ''' Reports the SpecId of ConstituentAttributeEditForm as the form identity of this data.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ConstituentAttributeEditForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' The whole save conversion is handed to BuildDataFormItemForSave, so the returned item
        ''' holds only the fields that method writes.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = Me.BuildDataFormItemForSave
            Return dfi
        End Function
        #End Region
        
        #Region "Friend methods"
        
        ''' <summary>
        ''' Copies each named field found in dfi onto its property. A field that is absent, or whose
        ''' lookup fails, leaves the current value as it is, so calling this on an instance that
        ''' already has values merges instead of replacing. dfi must not be Nothing, because it is
        ''' used at once.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim stringValue As String = Nothing
            Dim guidFieldValue As System.Guid
            Dim fieldValue As Byte
            Dim dateFieldValue As System.Nullable(Of DateTime)
            ' Each temporary is reset before its lookup, so a value from the previous field cannot
            ' carry into the next by-reference argument.
            stringValue = Nothing
            ' Strings, Guids, dates and the Byte flag use TryGetValueForPropertyAssignment with a
            ' typed local. The property is assigned only when that call returns True.
            If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", stringValue) Then
                Me.HEADERCAPTION = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYDESCRIPTION", stringValue) Then
                Me.ATTRIBUTECATEGORYDESCRIPTION = stringValue
            End If
            ' Guids are read into a local that is not nullable, so a successful lookup always
            ' gives ATTRIBUTECATEGORYID a value, possibly the local's reset default. Only a failed
            ' lookup leaves the property unchanged.
            guidFieldValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", guidFieldValue) Then
                Me.ATTRIBUTECATEGORYID = guidFieldValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Integer fields are unpacked by hand. Nothing and DBNull are skipped and keep the
            ' prior value. A string is parsed with DataListStringValueToInt, and any other object
            ' is cast directly to Nullable(Of Int32).
            If dfi.TryGetValue("DATATYPECODE", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value
                    If ((value IsNot Nothing) _
                                AndAlso (value IsNot System.DBNull.Value)) Then
                        ' The string test comes first so that text values, for example "3", go
                        ' through the parser and are not handed to the direct cast below.
                        If TypeOf value Is String Then
                            Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(value,String))
                        Else
                            Me.DATATYPECODE = CType(value,System.Nullable(Of Int32))
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", stringValue) Then
                Me.STRINGVALUE = stringValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' NUMBERVALUE is unpacked the same way as DATATYPECODE, so a DBNull here keeps
            ' whatever NUMBERVALUE already held.
            If dfi.TryGetValue("NUMBERVALUE", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value
                    If ((value IsNot Nothing) _
                                AndAlso (value IsNot System.DBNull.Value)) Then
                        If TypeOf value Is String Then
                            Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(value,String))
                        Else
                            Me.NUMBERVALUE = CType(value,System.Nullable(Of Int32))
                        End If
                    End If
                End If
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same unpacking as the integer fields, but a string goes through
            ' DataListStringValueToDec to give a Decimal.
            If dfi.TryGetValue("MONEYVALUE", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value
                    If ((value IsNot Nothing) _
                                AndAlso (value IsNot System.DBNull.Value)) Then
                        If TypeOf value Is String Then
                            Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(value,String))
                        Else
                            Me.MONEYVALUE = CType(value,System.Nullable(Of Decimal))
                        End If
                    End If
                End If
            End If
            dateFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEVALUE", dateFieldValue) Then
                Me.DATEVALUE = dateFieldValue
            End If
            ' The flag arrives as a Byte and is cast to the enum with no range check. 1 becomes
            ' Yes and 0 becomes No. Any other byte, such as 2, is kept as an unnamed enum value.
            fieldValue = 0
            If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", fieldValue) Then
                Me.BOOLEANVALUE = CType(fieldValue,Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditFormData.BOOLEANVALUEVALUES)
            End If
            guidFieldValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", guidFieldValue) Then
                Me.CODETABLEVALUE = guidFieldValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' FuzzyDate and HourMinute follow the same skip for Nothing and DBNull. Strings are
            ' parsed with their own DataListUtility converters, and any other object is cast
            ' directly to the field's type.
            If dfi.TryGetValue("FUZZYDATEVALUE", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value
                    If ((value IsNot Nothing) _
                                AndAlso (value IsNot System.DBNull.Value)) Then
                        If TypeOf value Is String Then
                            Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(value,String))
                        Else
                            Me.FUZZYDATEVALUE = CType(value,FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidFieldValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", guidFieldValue) Then
                Me.CONSTITUENTIDVALUE = guidFieldValue
            End If
            value = Nothing
            dataFormFieldValue = Nothing
            If dfi.TryGetValue("HOURMINUTEVALUE", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value
                    If ((value IsNot Nothing) _
                                AndAlso (value IsNot System.DBNull.Value)) Then
                        If TypeOf value Is String Then
                            Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(value,String))
                        Else
                            Me.HOURMINUTEVALUE = CType(value,HourMinute)
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", stringValue) Then
                Me.MEMOVALUE = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                Me.COMMENT = stringValue
            End If
            guidFieldValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", guidFieldValue) Then
                Me.CONSTITUENTSEARCHLISTCATALOGID = guidFieldValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", stringValue) Then
                Me.CODETABLENAME = stringValue
            End If
        End Sub
        #End Region
        
        #Region "Private methods"
        
        ''' <summary>
        ''' Builds a new item and does not update a loaded one, so only these eleven fields are
        ''' sent.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Each value is boxed into one Object. A Nullable without a value boxes to Nothing, so
            ' an unset NUMBERVALUE reaches SetValueIfNotNull as Nothing, while NUMBERVALUE = 7
            ' reaches it as a boxed Int32 7.
            Dim fieldValue As Object = Nothing
            fieldValue = Me.STRINGVALUE
            dataFormItem.SetValueIfNotNull("STRINGVALUE", fieldValue)
            fieldValue = Me.NUMBERVALUE
            dataFormItem.SetValueIfNotNull("NUMBERVALUE", fieldValue)
            fieldValue = Me.MONEYVALUE
            dataFormItem.SetValueIfNotNull("MONEYVALUE", fieldValue)
            fieldValue = Me.DATEVALUE
            dataFormItem.SetValueIfNotNull("DATEVALUE", fieldValue)
            ' As an enum that is not nullable, BOOLEANVALUE never boxes to Nothing. It is always
            ' passed with a value, which is No when it was never set.
            fieldValue = Me.BOOLEANVALUE
            dataFormItem.SetValueIfNotNull("BOOLEANVALUE", fieldValue)
            fieldValue = Me.CODETABLEVALUE
            dataFormItem.SetValueIfNotNull("CODETABLEVALUE", fieldValue)
            ' FUZZYDATEVALUE and HOURMINUTEVALUE are turned into text with ToStorageString before
            ' they are stored. Every other field is passed as its own value.
            fieldValue = Me.FUZZYDATEVALUE.ToStorageString
            dataFormItem.SetValueIfNotNull("FUZZYDATEVALUE", fieldValue)
            fieldValue = Me.CONSTITUENTIDVALUE
            dataFormItem.SetValueIfNotNull("CONSTITUENTIDVALUE", fieldValue)
            fieldValue = Me.HOURMINUTEVALUE.ToStorageString
            dataFormItem.SetValueIfNotNull("HOURMINUTEVALUE", fieldValue)
            fieldValue = Me.MEMOVALUE
            dataFormItem.SetValueIfNotNull("MEMOVALUE", fieldValue)
            fieldValue = Me.COMMENT
            dataFormItem.SetValueIfNotNull("COMMENT", fieldValue)
            Return dataFormItem
        End Function
        
        ''' <summary>
        ''' Base-class callers that supply a DataFormItem fill the properties through the same
        ''' merging SetValues path as the constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region
        
    End Class
    
End Namespace
