' Holds one loaded data form's fields, including two lists of child rows, filled from a
' DataFormItem that SmartFieldInstanceViewForm.LoadData fetches through
' DataFormServices.GetFormData. SetValues copies the scalar fields, converts DATATYPECODE from a
' byte into the DATATYPECODEVALUES enum, and turns the nested VALUEGROUPS and SITES collections
' into arrays of the inner row classes, each filled by its own SetValues. The row classes can also
' rebuild a DataFormItem from their properties with BuildDataFormItemForSave, using the same field
' keys they read. Option Strict is not turned on here, which lets the nested-collection code reach
' Items on a plain Object by late binding.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.SmartField

	''' <summary>
	''' A class to load data for a data form.
	''' </summary>
	''' <remarks>
	''' This data form's specification RECORD ID is "3d77671d-ef2c-4c8f-90e2-0ceebe4da2dd"
	''' This code may be regenerated... do not modify.
	''' Please refer to the SmartFieldInstanceViewForm class for additional usage information.
	''' </remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartFieldInstanceViewFormData
		Inherits ViewFormData

        ''' <summary>
        ''' Maps the byte in the DATATYPECODE field to a named type: a stored 3 becomes Money, and a
        ''' 5 becomes Record.
        ''' </summary>
        Public Enum DATATYPECODEVALUES As Integer
            [String] = 0
            [Integer] = 1
            [Date] = 2
            Money = 3
            [Boolean] = 4
            Record = 5
        End Enum


		Public Sub New()
			MyBase.New
		End Sub

        ''' <summary>
        ''' When the reply or its DataFormItem is Nothing, nothing is read; DATATYPECODE then keeps
        ''' its default of String, since it is not nullable.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            If reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False Then
                SetValues(dfi:=reply.DataFormItem)
            End If
        End Sub

		''' <summary>
		''' The string argument resolves to a SetValuesFromDataFormItem overload that takes the XML
		''' text, not to the DataFormItem override below.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml as String)
            MyBase.New()
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return SmartFieldInstanceViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim val As Object = Nothing
			
			Dim strValue As String = Nothing
			Dim boolValue As Boolean = false
			Dim byteValue as Byte = 0
			Dim dateValue As Date? = Nothing
			
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TYPE", strValue) Then TYPE = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then NAME = strValue
            byteValue = CType(0, Byte)
            ' The byte is cast straight to the enum, so 2 gives Date. A byte outside 0 to 5 is
            ' kept as an unnamed enum value, and a missing field leaves DATATYPECODE at 0, which
            ' reads as String.
            If dfi.TryGetValueForPropertyAssignment("DATATYPECODE", byteValue) Then DATATYPECODE = CType(byteValue, DATATYPECODEVALUES)
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATATYPE", strValue) Then DATATYPE = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SOURCEQUERYVIEW", strValue) Then SOURCEQUERYVIEW = strValue
            dateValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("LASTRUNON", dateValue) Then LASTRUNON = dateValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then DESCRIPTION = strValue
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("USEVALUEGROUP", boolValue) Then USEVALUEGROUP = boolValue
			
			' This code assigns nested data items to an array of VALUEGROUPS_DATAITEM
			Dim VALUEGROUPS_DATAITEMList As List(Of VALUEGROUPS_DATAITEM)
			Dim VALUEGROUPS_DfiList As XmlTypes.DataForms.DataFormItem
			val = Nothing
            dfv = Nothing
            ' VALUEGROUPS stays Nothing unless the field exists, its value is neither Nothing nor
            ' DBNull, and that value exposes a non-null Items. A present but empty Items yields an
            ' empty array rather than Nothing.
            If dfi.TryGetValue("VALUEGROUPS", dfv) Then
                If dfv Is Nothing = False Then
                    val = dfv.Value
                    If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
                        ' This is a late-bound member access on Object, which relies on Option
                        ' Strict being off for this file.
                        val = val.Items
                        If val Is Nothing = False Then
                            VALUEGROUPS_DATAITEMList = New List(Of VALUEGROUPS_DATAITEM)()
                            ' Each child DataFormItem becomes one VALUEGROUPS_DATAITEM in the same
                            ' order, so three child items give a three-element array.
                            For Each VALUEGROUPS_DfiList In CType(val, IEnumerable)
                                Dim valueGroupItem As New VALUEGROUPS_DATAITEM()
                                valueGroupItem.SetValues(VALUEGROUPS_DfiList)
                                VALUEGROUPS_DATAITEMList.Add(valueGroupItem)
                            Next
                            val = VALUEGROUPS_DATAITEMList.ToArray()
                            VALUEGROUPS = CType(val, VALUEGROUPS_DATAITEM())
                        End If
                    End If
                End If
            End If
            
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("SITEFILTERENABLED", boolValue) Then SITEFILTERENABLED = boolValue
			
			' This code assigns nested data items to an array of SITES_DATAITEM
			Dim SITES_DATAITEMList As List(Of SITES_DATAITEM)
			Dim SITES_DfiList As XmlTypes.DataForms.DataFormItem
			val = Nothing
            dfv = Nothing
            ' SITES follows the same rules as VALUEGROUPS: the array is assigned only when the
            ' nested items are present, and any earlier array is left in place otherwise.
            If dfi.TryGetValue("SITES", dfv) Then
                If dfv Is Nothing = False Then
                    val = dfv.Value
                    If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
                        val = val.Items
                        If val Is Nothing = False Then
                            SITES_DATAITEMList = New List(Of SITES_DATAITEM)()
                            For Each SITES_DfiList In CType(val, IEnumerable)
                                Dim siteItem As New SITES_DATAITEM()
                                siteItem.SetValues(SITES_DfiList)
                                SITES_DATAITEMList.Add(siteItem)
                            Next
                            val = SITES_DATAITEMList.ToArray()
                            SITES = CType(val, SITES_DATAITEM())
                        End If
                    End If
                End If
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CURRENCY", strValue) Then CURRENCY = strValue
			
		End Sub


		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem as XmlTypes.DataForms.DataFormItem)
			SetValues(dfi:=dataFormItem)
		End Sub

		Public Property TYPE As System.String

		Public Property NAME As System.String

        Public Property DATATYPECODE As DATATYPECODEVALUES

		Public Property DATATYPE As System.String

		Public Property SOURCEQUERYVIEW As System.String

		Public Property LASTRUNON As System.Nullable(Of DateTime)

		Public Property DESCRIPTION As System.String

		Public Property USEVALUEGROUP As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' A public field rather than a property, filled only by SetValues; it is Nothing when no
        ''' value groups were loaded.
        ''' </summary>
        Public VALUEGROUPS As VALUEGROUPS_DATAITEM()

        ''' <summary>
        ''' One row of the value group list. SetValues reads it from a child item, and
        ''' BuildDataFormItemForSave writes it back under the same keys ID, NAME and VALUERANGE.
        ''' </summary>
        Public NotInheritable Class VALUEGROUPS_DATAITEM

			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim val As Object = Nothing
				
				Dim strValue As String = Nothing
				Dim guidValue As Guid = Guid.Empty
				
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then ID = guidValue
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then NAME = strValue
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("VALUERANGE", strValue) Then VALUERANGE = strValue
				
			End Sub

			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim item As New XmlTypes.DataForms.DataFormItem()
				Dim val As Object = Nothing

                ' Boxing a Nullable(Of Guid) that has no value into Object gives Nothing, so an
                ' unset ID reaches SetValueIfNotNull as Nothing.
                val = ID
                item.SetValueIfNotNull("ID", val)
                val = NAME
                item.SetValueIfNotNull("NAME", val)
                val = VALUERANGE
                item.SetValueIfNotNull("VALUERANGE", val)
				
				Return item
			End Function

			Public Property ID As System.Nullable(Of System.Guid)

			Public Property NAME As System.String

			Public Property VALUERANGE As System.String

		End Class

        ''' <summary>
        ''' One row of the site list, read and written under ID, SITEID and NAME, with SITEID typed
        ''' as a nullable Guid.
        ''' </summary>
        Public NotInheritable Class SITES_DATAITEM

			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim val As Object = Nothing
				
				Dim strValue As String = Nothing
				Dim guidValue As Guid = Guid.Empty
				
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then ID = guidValue
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then SITEID = guidValue
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then NAME = strValue
				
			End Sub

			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim item As New XmlTypes.DataForms.DataFormItem()
				Dim val As Object = Nothing

                ' ID and SITEID box to Nothing when they hold no value, as in the value group row.
                val = ID
                item.SetValueIfNotNull("ID", val)
                val = SITEID
                item.SetValueIfNotNull("SITEID", val)
                val = NAME
                item.SetValueIfNotNull("NAME", val)
				
				Return item
			End Function

			Public Property ID As System.Nullable(Of System.Guid)

			Public Property SITEID As System.Nullable(Of System.Guid)

			Public Property NAME As System.String

		End Class

		Public Property SITEFILTERENABLED As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' Public field set only from the SITES lookup in SetValues; it is Nothing when no site
        ''' rows were loaded.
        ''' </summary>
        Public SITES As SITES_DATAITEM()

		Public Property CURRENCY As System.String

	End Class
End Namespace
