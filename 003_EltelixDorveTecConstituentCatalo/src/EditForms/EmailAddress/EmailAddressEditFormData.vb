' Holds the values of an email address edit form and converts them to and from DataFormItem field
' bags. Every inbound path, whether a constructor or SetValuesFromDataFormItem, ends in SetValues.
' ToDataFormItem goes through BuildDataFormItemForSave. Household member rows are read into
' MATCHINGHOUSEHOLDMEMBERS_DATAITEM objects, and each one fills itself from its own child item. A
' field missing from the incoming item leaves its property unchanged.
Option Explicit On
Option Infer Off

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Serialization
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.EmailAddress
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EmailAddressEditFormData
		Inherits EditFormData

#Region " Constructors "

		''' <summary>
		''' Starts with no record ID, and values come later through the property setters or
		''' SetValuesFromDataFormItem.
		''' </summary>
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' The record ID comes from the request, not the reply. A missing reply or reply item
		''' leaves every property at its default.
		''' </summary>
		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				 SetValues(reply.DataFormItem)
			End If
		End Sub


		Public Sub New(dfi As DataFormItem)
			If Not dfi Is Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

#End Region

#Region " Child Types "

		''' <summary>
		''' One row of the household member list. It reads and writes its own child item, separate
		''' from the parent's fields.
		''' </summary>
		Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM 
			Public Property CONSTITUENTID As Nullable(Of Guid)
			Public Property NAME As String
			Public Property RELATIONSHIPTOPRIMARY As String

			Friend Sub SetValues(dfi As DataFormItem)


				Dim dff As DataFormFieldValue = Nothing
				Dim tmpString as String = Nothing
				Dim tmpGuid as Guid = Guid.Empty


				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tmpGuid) Then
					CONSTITUENTID = tmpGuid
				End If
				tmpString = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", tmpString) Then
					NAME = tmpString
				End If
				tmpString = Nothing
				If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", tmpString) Then
					RELATIONSHIPTOPRIMARY = tmpString
				End If

			End Sub

			''' <summary>
			''' Builds a new item under the same three field names that SetValues reads, so a row's
			''' values map back to the same names.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem()
				Dim tmpValue as object = Nothing

				tmpValue = CONSTITUENTID
				dfi.SetValueIfNotNull("CONSTITUENTID", tmpValue)
				tmpValue = NAME
				dfi.SetValueIfNotNull("NAME", tmpValue)
				tmpValue = RELATIONSHIPTOPRIMARY
				dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", tmpValue)

				Return dfi
			End Function

		End Class

#End Region

#Region " EditFormData Members "

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return EmailAddressEditForm.SpecId
			End Get
		End Property


		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Each scalar field is looked up by name and assigned only when the lookup succeeds. The
		''' temporaries are reset before every lookup so that one field's value is not the starting
		''' point for the next.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim tmpString as String = Nothing
			' Assigning Nothing to a Boolean gives False, so this default is an ordinary False and
			' not a null.
			Dim tmpBoolean as Boolean = Nothing
			Dim tmpGuid as Guid = Guid.Empty
			Dim tmpValue As Object = Nothing
			Dim dff As DataFormFieldValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", tmpGuid) Then
				EMAILADDRESSTYPECODEID= tmpGuid
			End If
			tmpString = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", tmpString) Then
				EMAILADDRESS= tmpString
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", tmpBoolean) Then
				PRIMARY= tmpBoolean
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", tmpBoolean) Then
				DONOTEMAIL= tmpBoolean
			End If
			tmpString = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tmpString) Then
				SPOUSENAME= tmpString
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGEMAILADDRESS", tmpBoolean) Then
				SPOUSEHASMATCHINGEMAILADDRESS= tmpBoolean
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEEMAILADDRESS", tmpBoolean) Then
				UPDATEMATCHINGSPOUSEEMAILADDRESS= tmpBoolean
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", tmpBoolean) Then
				ISHOUSEHOLD= tmpBoolean
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", tmpBoolean) Then
				ISHOUSEHOLDMEMBER= tmpBoolean
			End If
			tmpBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", tmpBoolean) Then
				UPDATEMATCHINGHOUSEHOLDEMAILADDRESS= tmpBoolean
			End If

#Region "MATCHINGHOUSEHOLDMEMBERS"
			tmpValue = Nothing
			dff = Nothing
			' The list is assigned only when the field exists, its value is neither Nothing nor
			' DBNull, and Items() returns something. An empty Items() result still produces an
			' empty array.
			If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dff) Then
				If Not dff Is Nothing Then
					tmpValue = dff.Value
					If Not tmpValue Is Nothing AndAlso Not tmpValue Is DBNull.Value Then
						tmpValue = tmpValue.Items()
						If Not tmpValue Is Nothing Then
							Dim items As New System.Collections.Generic.List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM)

							' The loop variable's type converts each element to DataFormItem, and
							' each element becomes one row object in input order.
							For Each childItem As DataFormItem In CType(tmpValue, System.Collections.IEnumerable)
								Dim newItem As New MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
								newItem.SetValues(childItem)
								items.Add(newItem)
							Next
							tmpValue = items.ToArray()
							Me.MATCHINGHOUSEHOLDMEMBERS = CType(tmpValue, MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
						End If
					End If
				End If
			End If

#End Region
		End Sub

		''' <summary>
		''' Writes six fields. SPOUSENAME, SPOUSEHASMATCHINGEMAILADDRESS, ISHOUSEHOLD,
		''' ISHOUSEHOLDMEMBER and MATCHINGHOUSEHOLDMEMBERS are read by SetValues but do not appear
		''' in the item built here.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			Dim tmpValue as Object = Nothing

					tmpValue = EMAILADDRESSTYPECODEID
					dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", tmpValue)
					tmpValue = EMAILADDRESS
					dfi.SetValueIfNotNull("EMAILADDRESS", tmpValue)
					tmpValue = PRIMARY
					dfi.SetValueIfNotNull("PRIMARY", tmpValue)
					tmpValue = DONOTEMAIL
					dfi.SetValueIfNotNull("DONOTEMAIL", tmpValue)
					tmpValue = UPDATEMATCHINGSPOUSEEMAILADDRESS
					dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEEMAILADDRESS", tmpValue)
					tmpValue = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS
					dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", tmpValue)
			return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

#End Region

		''' <summary>
		''' These are Nullable, so a field the loaded item did not supply stays Nothing and can be
		''' told apart from False or Guid.Empty.
		''' </summary>
		Public Property EMAILADDRESSTYPECODEID as Nullable(Of Guid) 
		Public Property EMAILADDRESS as String 
		Public Property [PRIMARY] as Nullable(Of Boolean) 
		Public Property DONOTEMAIL as Nullable(Of Boolean) 
		Public Property SPOUSENAME as String 
		Public Property SPOUSEHASMATCHINGEMAILADDRESS as Nullable(Of Boolean)
		Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS as Nullable(Of Boolean) 
		Public Property ISHOUSEHOLD as Nullable(Of Boolean)
		Public Property ISHOUSEHOLDMEMBER as Nullable(Of Boolean)
		Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS as Nullable(Of Boolean) 
		''' <summary>
		''' This is a public field, not a property, and it stays Nothing until a load supplies
		''' MATCHINGHOUSEHOLDMEMBERS.
		''' </summary>
		Public MATCHINGHOUSEHOLDMEMBERS As MATCHINGHOUSEHOLDMEMBERS_DATAITEM()

	End Class
End Namespace
