#Region "Using directives"
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace AddForms.BusinessProcess
	''' <summary>
	''' Add-form data for a group file export. Six fields are loaded from the item, but only
	''' OUTPUTPATH, COLUMNNAME and GROUPS are written back.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BusinessProcessExportGroupFilesAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Declarations"

				Private _OUTPUTPATH As String

				Private _COLUMNNAME As String

				Private _GROUPS As String

				''' <summary>
				''' Starts as Nothing, as do all the String fields here.
				''' </summary>
				Private _BUSINESSPROCESSSTATUSID As System.Nullable(Of Guid)

				Private _TABLEKEY As String

				Private _COLUMNSTOSUPPRESS As String

		
				
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		'''  Creates a new instance and initializes the fields with the defaults specified in the metadata.
		''' </summary>
		Public Sub New()
		End Sub
		
		''' <summary>
		''' Creates a new instance and initializes the fields using the DataFormItem within the reply.
		''' </summary>
		''' <param name="reply">The DataFormLoadReply that contains the data form values.</param>
		''' <param name="request">The DataFormLoadRequest used to retrieve the data form item.</param>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		    ' A null reply, or one without a DataFormItem, leaves every field at Nothing.
		    If ((Not (reply) Is Nothing) _
		                AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
		        SetValues(reply.DataFormItem)
		    End If
		End Sub
		
		''' <summary>
		''' Creates a new instance and initializes the fields with the values in the data form item.
		''' </summary>
		''' <param name="dfi">The data form item to load the values from.</param>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		    MyBase.New()
		
		    SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Creates a new instance and initializes the fields with the values in the data form item xml.
		''' </summary>
		''' <param name="dataFormItemXml">The xml that represents a data form item.</param>
		Public Sub New(ByVal dataFormItemXml As String)
		    MyBase.New()
		
		    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		
		''' <summary>
		'''  Represents the datafield: OUTPUTPATH
		''' </summary>
		Public Property OUTPUTPATH As String
			Get
				Return _OUTPUTPATH
			End Get
			Set
				_OUTPUTPATH = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: COLUMNNAME
		''' </summary>
		Public Property COLUMNNAME As String
			Get
				Return _COLUMNNAME
			End Get
			Set
				_COLUMNNAME = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: GROUPS
		''' </summary>
		Public Property GROUPS As String
			Get
				Return _GROUPS
			End Get
			Set
				_GROUPS = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: BUSINESSPROCESSSTATUSID
		''' </summary>
		Public Property BUSINESSPROCESSSTATUSID As System.Nullable(Of Guid)
			Get
				Return _BUSINESSPROCESSSTATUSID
			End Get
			Set
				_BUSINESSPROCESSSTATUSID = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: TABLEKEY
		''' </summary>
		Public Property TABLEKEY As String
			Get
				Return _TABLEKEY
			End Get
			Set
				_TABLEKEY = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: COLUMNSTOSUPPRESS
		''' </summary>
		Public Property COLUMNSTOSUPPRESS As String
			Get
				Return _COLUMNSTOSUPPRESS
			End Get
			Set
				_COLUMNSTOSUPPRESS = value
			End Set
		End Property


		''' <summary>
		''' DataFormInstanceID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Uses the spec ID of BusinessProcessExportGroupFilesAddForm so the saved item is
				' matched to the same form.
				Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm.SpecId
			End Get
		End Property
		
		#End Region
		
		#Region "Methods"
		
		''' <summary>
		''' Creates an instance of the DataFormItem representing this object.
		''' </summary>
		''' <returns>The DataFormItem.</returns>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		    Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' Initializes the field values from the DataFormItem.
		''' </summary>
		''' <param name="dfi">The data form item.</param>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then ' Nothing can be done when the item is null.
		    Return
		End If
		
		' The value of fields will be read into these variables before assignment to
		' avoid multiple checks on the existence of keys in the item.
		Dim lvalue As Object = Nothing
		Dim dffv As DataFormFieldValue = Nothing
		Dim tmpString As String = Nothing
		Dim tmpLookup As String = Nothing

			
				tmpString = Nothing
			
			' A field is assigned only when the lookup returns True; a missing key keeps the
			' property's current value.
			If dfi.TryGetValueForPropertyAssignment("OUTPUTPATH", tmpString) Then
				Me.OUTPUTPATH = tmpString
			End If
				lvalue = Nothing
					dffv = Nothing
					' Other "standard" (ex. string, boolean, int32, datetime, etc.)
		                        ' which do not have special handling, so raw value can be
		                        ' converted.
		                        If dfi.TryGetValue("COLUMNNAME", dffv) AndAlso (Not dffv Is Nothing) Then
		                            lvalue = dffv.Value
		                        End If
		
									' Get the current value and, if not null, set the
									' value of the property.

									' Set value on property
									If (lvalue IsNot Nothing) AndAlso (lvalue IsNot DBNull.Value) Then

									' Any non-null value is converted with CStr, so a numeric 5
									' becomes "5". Nothing and DBNull leave COLUMNNAME unchanged.
									If TypeOf lvalue Is String Then
										Me.COLUMNNAME = CStr(lvalue)
									Else
										Me.COLUMNNAME = CStr(lvalue)
									End If
									End If
			
				tmpString = Nothing
			
			If dfi.TryGetValueForPropertyAssignment("GROUPS", tmpString) Then
				Me.GROUPS = tmpString
			End If
				
			Dim tmpGuid3 As Guid = Guid.Empty

			
			' Read as a plain Guid and wrapped into the nullable property only on success.
			If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSSTATUSID", tmpGuid3) Then
				Me.BUSINESSPROCESSSTATUSID = tmpGuid3
			End If
				
				tmpString = Nothing
			
			If dfi.TryGetValueForPropertyAssignment("TABLEKEY", tmpString) Then
				Me.TABLEKEY = tmpString
			End If
				
				tmpString = Nothing
			
			If dfi.TryGetValueForPropertyAssignment("COLUMNSTOSUPPRESS", tmpString) Then
				Me.COLUMNSTOSUPPRESS = tmpString
			End If

		End Sub
		
		''' <summary>
		''' Creates a DataFormItem containing the appropriate values from the properties.
		''' </summary>
		''' <returns>The newly allocated item.</returns>
		''' <remarks>This item only contains values marked for save.</remarks>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		    ' Only OUTPUTPATH, COLUMNNAME and GROUPS are written. BUSINESSPROCESSSTATUSID,
		    ' TABLEKEY and COLUMNSTOSUPPRESS are load-only here, so values set on them are not
		    ' submitted.
		    Dim si As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
		
		' The value of fields will be read into these variables before setting them on
		' the item.
		Dim valueToSet As Object = Nothing

		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.OUTPUTPATH
		' A field left at Nothing is omitted from the item entirely.
		si.SetValueIfNotNull("OUTPUTPATH", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.COLUMNNAME
		si.SetValueIfNotNull("COLUMNNAME", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.GROUPS
		si.SetValueIfNotNull("GROUPS", valueToSet)
		        Return si
		End Function

		''' <summary>
		''' Sets values for this instance from a DataFormItem.
		''' </summary>
		''' <param name="dataFormItem">The DataFormItem to set the values from.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		    SetValues(dataFormItem)
		End Sub
		
		#End Region
		
	End Class

End Namespace
