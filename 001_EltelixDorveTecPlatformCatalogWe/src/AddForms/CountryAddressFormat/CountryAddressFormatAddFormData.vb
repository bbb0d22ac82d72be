' Holds the values of a country address format add form, including a list of address format rows,
' and converts them to and from DataFormItem. The constructors and SetValuesFromDataFormItem all
' lead to SetValues. SetValues copies NAME and FORMATSTRING, then rebuilds ADDRESSFORMATS from the
' item's collection field, wrapping each child item in an ADDRESSFORMATS_DATAITEM that reads its
' own fields. ToDataFormItem builds a new item from NAME and FORMATSTRING. DataFormInstanceID
' links this object to the spec id of CountryAddressFormatAddForm.
Namespace AddForms.CountryAddressFormat
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CountryAddressFormatAddFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	'*
	'* ADDRESSFORMATS Data Item
	'* 
	Public NotInheritable Class ADDRESSFORMATS_DATAITEM
		<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each ADDRESSFORMATS_DATAITEM is one row of the ADDRESSFORMATS collection, holding a
        ''' format id and its format string.
        ''' </summary>
        Private _FORMATID As System.Nullable(Of System.Guid)
        Public Property FORMATID() As System.Nullable(Of System.Guid)
            Get
                Return _FORMATID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _FORMATID = value
            End Set
        End Property

        Private _FORMATSTRING As String
        Public Property FORMATSTRING() As String
            Get
                Return _FORMATSTRING
            End Get
            Set(ByVal value As String)
                _FORMATSTRING = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the row's two fields, and changes each one only when the item supplies it. Unlike
        ''' the outer SetValues, it has no Nothing check, so dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As System.Guid
            Dim nullableDateTimeValue As System.Nullable(Of System.DateTime)
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("FORMATID", guidValue) Then
                Me.FORMATID = CType(guidValue, System.Nullable(Of System.Guid))
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FORMATSTRING", strValue) Then
                Me.FORMATSTRING = strValue
            End If
        End Sub

        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value = Nothing

            Return dfi
        End Function

    End Class
	
	
	'*
	'* Constructors
	'*
    Public Sub New()
		MyBase.New
	End Sub

    ''' <summary>
    ''' A reply of Nothing, or a reply with no DataFormItem, leaves every property at its default,
    ''' and ADDRESSFORMATS stays Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New
		 If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		MyBase.New
		SetValues(dfi)
	End Sub

    ''' <summary>
    ''' Passes the raw XML to the inherited string overload, because this class declares just the
    ''' DataFormItem overload.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	'*
	'* Public properties
	'*
    Private _NAME As String
    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Private _FORMATSTRING As String
    Public Property FORMATSTRING() As String
        Get
            Return _FORMATSTRING
        End Get
        Set(ByVal value As String)
            Me._FORMATSTRING = value
        End Set
    End Property

    ''' <summary>
    ''' A public field rather than a property. It stays Nothing until SetValues finds a collection
    ''' value, and each time one is found the whole array is replaced.
    ''' </summary>
    Public ADDRESSFORMATS As ADDRESSFORMATS_DATAITEM()

	'*
	'* Methods
	'*
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return CountryAddressFormatAddForm.SpecId
		End Get
	End Property
	
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return BuildDataFormItemForSave
	End Function

    ''' <summary>
    ''' Copies the two scalar fields in the same way as the other form data classes, then loads the
    ''' ADDRESSFORMATS collection.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing Then
			Return
		End If
		
        Dim value = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		
		Dim strValue As String = Nothing
		Dim nullableDateTimeValue As System.Nullable(Of System.DateTime)
		
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
			Me.NAME = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("FORMATSTRING", strValue) Then
			Me.FORMATSTRING = strValue
		End If

		' dataItems is an untyped Object that holds three things in turn: the field value, then
		' its Items, then the finished row array. The calls made on it are therefore late bound.
		Dim dataItems = Nothing
        Dim dfValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        ' Each guard in this block skips the collection, leaving ADDRESSFORMATS as it was, when
        ' the field is missing, Nothing, DBNull or has no Items.
        If dfi.TryGetValue("ADDRESSFORMATS", dfValue) AndAlso Not dfValue Is Nothing Then
            dataItems = dfValue.Value
            If Not dataItems Is Nothing AndAlso Not TypeOf dataItems Is System.DBNull Then
                dataItems = dataItems.Items
                If Not dataItems Is Nothing Then
                    Dim dataItemsList As New System.Collections.Generic.List(Of ADDRESSFORMATS_DATAITEM)
                    Dim dataItem As ADDRESSFORMATS_DATAITEM
                    ' Every element must be a DataFormItem for the loop's cast to succeed. Rows
                    ' keep their source order, so two child items give an array of length 2 with
                    ' the first item at index 0. An empty Items gives an empty array, not Nothing.
                    For Each dataItemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In dataItems
                        dataItem = New ADDRESSFORMATS_DATAITEM
                        dataItem.SetValues(dataItemDfi)
                        dataItemsList.Add(dataItem)
                    Next
                    dataItems = dataItemsList.ToArray
                    Me.ADDRESSFORMATS = dataItems
                End If
            End If
        End If 

	End Sub

	''' <summary>
	''' Boxes NAME and FORMATSTRING into an untyped value, so a Nothing string reaches
	''' SetValueIfNotNull as Nothing.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim value = Nothing
		value = Me.NAME
		dfi.SetValueIfNotNull("NAME", value)
		value = Me.FORMATSTRING
		dfi.SetValueIfNotNull("FORMATSTRING", value)

		Return dfi
	End Function
	
	''' <summary>
	''' Routes the base class's item-loading entry point to SetValues, including the ADDRESSFORMATS
	''' handling.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub
	
End Class
End Namespace
