' Holds the edit-form values of a matching gift condition and converts them to and from a
' DataFormItem. An instance is filled from a load reply, from a DataFormItem or from its XML text.
' SetValues reads each field from the item, and ToDataFormItem builds a fresh item from the
' properties for saving. A field that is absent or empty in the item keeps whatever value the
' instance already had.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class MatchingGiftConditionEditFormData : Inherits Eltelix.DorveTec.WebAPI.EditFormData
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' The request must not be Nothing, since its RecordID is read first. A missing reply or
		''' item leaves every property at its default.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)

			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If Not dfi Is Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' The XML goes to the base class overload that takes a string, not straight to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property MATCHINGGIFTCONDITIONTYPECODEID As Guid? = Nothing

		''' <summary>
		''' Decimal is not nullable, so Nothing here means 0. A load without a usable MATCHINGFACTOR
		''' leaves it at 0, and on save it is always passed as a non-null boxed value.
		''' </summary>
		Public Property MATCHINGFACTOR As Decimal = Nothing

		Public Property MINMATCHPERGIFT As Decimal? = Nothing

		Public Property MAXMATCHPERGIFT As Decimal? = Nothing

		Public Property MAXMATCHANNUAL As Decimal? = Nothing

		Public Property MAXMATCHTOTAL As Decimal? = Nothing

		Public Property NOTES As String = Nothing

		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return MatchingGiftConditionEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Each field is copied only when it is present and neither Nothing nor DBNull, so calling
		''' this on an existing instance merges values rather than resetting them. Decimal fields
		''' that arrive as text go through DataListUtility.DataListStringValueToDec. Decimal fields
		''' that arrive as a boxed number are cast.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim o As Object = Nothing
			Dim ffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim guidValue As Guid = Nothing

			If dfi.TryGetValueForPropertyAssignment("MATCHINGGIFTCONDITIONTYPECODEID", guidValue) Then
				Me.MATCHINGGIFTCONDITIONTYPECODEID = guidValue
			End If
			o = Nothing
			ffv = Nothing
			If dfi.TryGetValue("MATCHINGFACTOR", ffv) Then
				If Not ffv Is Nothing Then
					o = ffv.Value
					' Example: if the item holds DBNull for MATCHINGFACTOR, this test fails and
					' the property keeps its prior value, which is 0 for a fresh instance.
					If Not o Is Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.MATCHINGFACTOR = DataListUtility.DataListStringValueToDec(CType(o, String))
						Else
							Me.MATCHINGFACTOR = CType(o, Decimal)
						End If
					End If
				End If
			End If
			o = Nothing
			ffv = Nothing
			Dim MINMATCHPERGIFTNullable As Decimal? = Nothing
			If dfi.TryGetValue("MINMATCHPERGIFT", ffv) Then
				If Not ffv Is Nothing Then
					o = ffv.Value
					If Not o Is Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.MINMATCHPERGIFT = DataListUtility.DataListStringValueToDec(CType(o, String))
						Else
							Me.MINMATCHPERGIFT = If(o Is Nothing, MINMATCHPERGIFTNullable, CType(o, Decimal?))
						End If
					End If
				End If
			End If
			o = Nothing
			ffv = Nothing
			If dfi.TryGetValue("MAXMATCHPERGIFT", ffv) Then
				If Not ffv Is Nothing Then
					o = ffv.Value
					If Not o Is Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.MAXMATCHPERGIFT = DataListUtility.DataListStringValueToDec(CType(o, String))
						Else
							Me.MAXMATCHPERGIFT = If(o Is Nothing, MINMATCHPERGIFTNullable, CType(o, Decimal?))
						End If
					End If
				End If
			End If
			o = Nothing
			ffv = Nothing
			If dfi.TryGetValue("MAXMATCHANNUAL", ffv) Then
				If Not ffv Is Nothing Then
					o = ffv.Value
					If Not o Is Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.MAXMATCHANNUAL = DataListUtility.DataListStringValueToDec(CType(o, String))
						Else
							Me.MAXMATCHANNUAL = If(o Is Nothing, MINMATCHPERGIFTNullable, CType(o, Decimal?))
						End If
					End If
				End If
			End If
			o = Nothing
			ffv = Nothing
			If dfi.TryGetValue("MAXMATCHTOTAL", ffv) Then
				If Not ffv Is Nothing Then
					o = ffv.Value
					If Not o Is Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.MAXMATCHTOTAL = DataListUtility.DataListStringValueToDec(CType(o, String))
						Else
							Me.MAXMATCHTOTAL = If(o Is Nothing, MINMATCHPERGIFTNullable, CType(o, Decimal?))
						End If
					End If
				End If
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NOTES", strValue) Then
				Me.NOTES = strValue
			End If
		End Sub

		''' <summary>
		''' Writes six properties. MATCHINGGIFTCONDITIONTYPECODEID is read by SetValues but is not
		''' put into the saved item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim o As Object = Nothing
			o = Me.MATCHINGFACTOR
			dfi.SetValueIfNotNull("MATCHINGFACTOR", o)
			' Boxing a Decimal? with no value yields Nothing. An unset limit therefore reaches
			' SetValueIfNotNull as Nothing, while a set limit arrives as a boxed Decimal.
			o = Me.MINMATCHPERGIFT
			dfi.SetValueIfNotNull("MINMATCHPERGIFT", o)
			o = Me.MAXMATCHPERGIFT
			dfi.SetValueIfNotNull("MAXMATCHPERGIFT", o)
			o = Me.MAXMATCHANNUAL
			dfi.SetValueIfNotNull("MAXMATCHANNUAL", o)
			o = Me.MAXMATCHTOTAL
			dfi.SetValueIfNotNull("MAXMATCHTOTAL", o)
			o = Me.NOTES
			dfi.SetValueIfNotNull("NOTES", o)
			Return dfi
		End Function

		''' <summary>
		''' Routes the base class's item-based load through SetValues, so callers holding only the
		''' base type still fill these properties.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
