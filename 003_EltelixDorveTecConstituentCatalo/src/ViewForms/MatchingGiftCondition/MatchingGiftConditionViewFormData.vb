Imports System.CodeDom.Compiler

Namespace ViewForms.MatchingGiftCondition
''' <summary>
''' Holds the read-only values of one matching gift condition. SetValues assigns only the fields it
''' finds, so fields absent from the reply keep whatever the instance already held.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class MatchingGiftConditionViewFormData
Inherits Global.Eltelix.DorveTec.WebAPI.ViewFormData

        #Region "Property backing values"

        #End Region

        ''' <summary>
        ''' MATCHINGFACTOR is a plain Decimal. When the reply lacks the field or sends a null, it
        ''' stays 0, and that cannot be told apart from a real factor of 0.
        ''' </summary>
        Private _MATCHINGFACTOR As Decimal

        ''' <summary>
        ''' The limits are nullable. Nothing means the reply had no value, a null or DBNull for that
        ''' limit.
        ''' </summary>
        Private _MINMATCHPERGIFT As Nullable( Of Decimal )

        Private _MAXMATCHPERGIFT As Nullable( Of Decimal )

        Private _MAXMATCHANNUAL As Nullable( Of Decimal )

        Private _MAXMATCHTOTAL As Nullable( Of Decimal )

        Private _NOTES As String

        Private _RELATIONSHIPS As String

        Private _MATCHTYPE As String

        Private _REVENUETYPE As String

        Private _BASECURRENCYID As Nullable( Of Global.System.Guid )

        #Region "Property Accessors"

		Public Property MATCHINGFACTOR As Decimal
			Get
				Return Me._MATCHINGFACTOR
			End Get
			Set(value As Decimal)
				Me._MATCHINGFACTOR = value
			End Set
		End Property

		Public Property MINMATCHPERGIFT As Nullable( Of Decimal )
			Get
				Return Me._MINMATCHPERGIFT
			End Get
			Set(value As Nullable( Of Decimal ))
				Me._MINMATCHPERGIFT = value
			End Set
		End Property

		Public Property MAXMATCHPERGIFT As Nullable( Of Decimal )
			Get
				Return Me._MAXMATCHPERGIFT
			End Get
			Set(value As Nullable( Of Decimal ))
				Me._MAXMATCHPERGIFT = value
			End Set
		End Property

		Public Property MAXMATCHANNUAL As Nullable( Of Decimal )
			Get
				Return Me._MAXMATCHANNUAL
			End Get
			Set(value As Nullable( Of Decimal ))
				Me._MAXMATCHANNUAL = value
			End Set
		End Property

		Public Property MAXMATCHTOTAL As Nullable( Of Decimal )
			Get
				Return Me._MAXMATCHTOTAL
			End Get
			Set(value As Nullable( Of Decimal ))
				Me._MAXMATCHTOTAL = value
			End Set
		End Property

		Public Property NOTES As String
			Get
				Return Me._NOTES
			End Get
			Set(value As String)
				Me._NOTES = value
			End Set
		End Property

		Public Property RELATIONSHIPS As String
			Get
				Return Me._RELATIONSHIPS
			End Get
			Set(value As String)
				Me._RELATIONSHIPS = value
			End Set
		End Property

		Public Property MATCHTYPE As String
			Get
				Return Me._MATCHTYPE
			End Get
			Set(value As String)
				Me._MATCHTYPE = value
			End Set
		End Property

		Public Property REVENUETYPE As String
			Get
				Return Me._REVENUETYPE
			End Get
			Set(value As String)
				Me._REVENUETYPE = value
			End Set
		End Property

		Public Property BASECURRENCYID As Nullable( Of Global.System.Guid )
			Get
				Return Me._BASECURRENCYID
			End Get
			Set(value As Nullable( Of Global.System.Guid ))
				Me._BASECURRENCYID = value
			End Set
		End Property

        #End Region

        #Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="MatchingGiftConditionViewFormData" /> instance.
		''' </summary>
		Public Sub New()

			MyBase.New()
		End Sub

		''' <summary>
		''' Creates a new <see cref="MatchingGiftConditionViewFormData" /> instance using a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply" />.
		''' </summary>
		''' <param name="reply">Specifies the load reply to use to initialize the values for the new instance.</param>
		Public Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			MyBase.New()
			' A null reply, or a reply without a DataFormItem, yields an instance with default
			' values instead of an exception.
			If ((reply IsNot Nothing) _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new <see cref="MatchingGiftConditionViewFormData" /> instance using an XML representation that
		''' conforms to the DataFormItem.xsd schema.
		''' </summary>
		''' <param name="dataFormItemXml">The XML representation to use to initialize the values for the new
		''' instance.</param>
		Public Sub New(dataFormItemXml As String)
			MyBase.New()
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

        #End Region

        #Region "Required implementations"

        ''' <summary>
		''' Gets the ID associated with the &quot;Matching Gift Conditions&quot; data form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Global.System.Guid
			Get
				' This must equal the SpecId of MatchingGiftConditionViewForm, since both identify
				' the same server data form.
				Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.MatchingGiftCondition.MatchingGiftConditionViewForm.SpecId
			End Get
		End Property

        #End Region

        #Region "Implementation"

        ''' <summary>
		''' Set values onto the form data instance based on the values sent in the data form item.
		''' </summary>
		''' <param name="dfi">The data form item containing the values to set into the instance.</param>
		Friend Sub SetValues(
					dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			Dim tempValue As Object = Nothing
			Dim tempFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempStringValue As String = Nothing
			Dim tempGuidValue As Global.System.Guid = Nothing
        Dim tempDateTime as Nullable(of DateTime) = Nothing

			' Reset the temp property value holders
			tempValue = Nothing
			tempFieldValue = Nothing
			tempStringValue = Nothing
			tempGuidValue = Nothing
			tempDateTime = Nothing

			' Load Not Optional, Getting Value
			tempValue = Nothing
			tempFieldValue = Nothing

			' Decimals are read through TryGetValue rather than the typed lookup because the value
			' may arrive as a string. Strings are parsed by DataListStringValueToDec and anything
			' else is cast. A missing field, a null field value or DBNull leaves the property
			' untouched.
			If dfi.TryGetValue(
						"MATCHINGFACTOR", tempFieldValue) Then

				' Loading Field Value as PropertyValue
				If (tempFieldValue IsNot Nothing) Then

					tempValue = tempFieldValue.Value
					If (tempValue IsNot Nothing) _
								AndAlso (tempValue IsNot Global.System.DBNull.Value) Then

						If (TypeOf tempValue Is String) Then
							Me.MATCHINGFACTOR = Global.Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(
								CType(
									tempValue,
									String))

						Else
							' CType from Object throws InvalidCastException when the value cannot
							' be converted to Decimal, and nothing here catches it.
							Me.MATCHINGFACTOR = CType(
								tempValue,
								Decimal)
						End If

					End If
				End If
			End If

			' Load Optional, Getting Value
			tempValue = Nothing
			' The holders are cleared before every lookup so nothing from the previous field is
			' carried into this one.
			tempFieldValue = Nothing

			If dfi.TryGetValue(
						"MINMATCHPERGIFT", tempFieldValue) Then

				' Loading Field Value as PropertyValue
				If (tempFieldValue IsNot Nothing) Then

					tempValue = tempFieldValue.Value
					If (tempValue IsNot Nothing) _
								AndAlso (tempValue IsNot Global.System.DBNull.Value) Then

						If (TypeOf tempValue Is String) Then
							Me.MINMATCHPERGIFT = Global.Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(
								CType(
									tempValue,
									String))

						Else
							' Assigning the Object straight to a nullable Decimal compiles only
							' with Option Strict Off. A value that cannot convert to Decimal
							' throws at run time instead of being skipped.
							Me.MINMATCHPERGIFT = tempValue
						End If

					End If
				End If
			End If

			' Load Optional, Getting Value
			tempValue = Nothing
			tempFieldValue = Nothing

			If dfi.TryGetValue(
						"MAXMATCHPERGIFT", tempFieldValue) Then

				' Loading Field Value as PropertyValue
				If (tempFieldValue IsNot Nothing) Then

					tempValue = tempFieldValue.Value
					If (tempValue IsNot Nothing) _
								AndAlso (tempValue IsNot Global.System.DBNull.Value) Then

						If (TypeOf tempValue Is String) Then
							Me.MAXMATCHPERGIFT = Global.Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(
								CType(
									tempValue,
									String))

						Else
							Me.MAXMATCHPERGIFT = tempValue
						End If

					End If
				End If
			End If

			' Load Optional, Getting Value
			tempValue = Nothing
			tempFieldValue = Nothing

			If dfi.TryGetValue(
						"MAXMATCHANNUAL", tempFieldValue) Then

				' Loading Field Value as PropertyValue
				If (tempFieldValue IsNot Nothing) Then

					tempValue = tempFieldValue.Value
					If (tempValue IsNot Nothing) _
								AndAlso (tempValue IsNot Global.System.DBNull.Value) Then

						If (TypeOf tempValue Is String) Then
							Me.MAXMATCHANNUAL = Global.Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(
								CType(
									tempValue,
									String))

						Else
							Me.MAXMATCHANNUAL = tempValue
						End If

					End If
				End If
			End If

			' Load Optional, Getting Value
			tempValue = Nothing
			tempFieldValue = Nothing

			If dfi.TryGetValue(
						"MAXMATCHTOTAL", tempFieldValue) Then

				' Loading Field Value as PropertyValue
				If (tempFieldValue IsNot Nothing) Then

					tempValue = tempFieldValue.Value
					If (tempValue IsNot Nothing) _
								AndAlso (tempValue IsNot Global.System.DBNull.Value) Then

						If (TypeOf tempValue Is String) Then
							Me.MAXMATCHTOTAL = Global.Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(
								CType(
									tempValue,
									String))

						Else
							Me.MAXMATCHTOTAL = tempValue
						End If

					End If
				End If
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			' NOTES changes only when the lookup returns True; otherwise it keeps its earlier
			' value.
			If dfi.TryGetValueForPropertyAssignment(
						"NOTES", tempStringValue) Then
				Me.NOTES = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"RELATIONSHIPS", tempStringValue) Then
				Me.RELATIONSHIPS = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"MATCHTYPE", tempStringValue) Then
				Me.MATCHTYPE = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"REVENUETYPE", tempStringValue) Then
				Me.REVENUETYPE = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempGuidValue = Global.System.Guid.Empty

			' BASECURRENCYID gets a value only when the lookup returns True; on a new instance it
			' otherwise stays Nothing.
			If dfi.TryGetValueForPropertyAssignment(
						"BASECURRENCYID", tempGuidValue) Then
				Me.BASECURRENCYID = tempGuidValue
			End If

		End Sub

        ''' <summary>
		''' Set values onto the form data instance based on the values sent in the
		''' &lt;see cref=&quot;Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem&quot; /&gt;.
		''' </summary>
		''' <param name="dataFormItem">The data form item to use to set values onto the instance from.</param>
		Public Overrides Sub SetValuesFromDataFormItem(
					dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			' Both loading paths go through SetValues, so the field mappings live in one place.
			' Calling it again on a filled instance merges new values over old ones rather than
			' clearing them.
			Me.SetValues(dataFormItem)
		End Sub

        #End Region

    End Class
End Namespace
