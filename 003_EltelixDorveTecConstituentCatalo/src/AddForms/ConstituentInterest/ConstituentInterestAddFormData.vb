' Holds the two values of the constituent interest add form and moves them to and from a
' DataFormItem. Loading goes through SetValues, which copies a field only when the item supplies
' it. Saving goes through ToDataFormItem, which builds a new item from the current properties.
' DataFormInstanceID ties the object to ConstituentInterestAddForm.SpecId.
#If Not WEBGLUE Then
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentInterest
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInterestAddFormData
		Inherits AddFormData
		Public Sub New()
		End Sub
		''' <summary>
		''' The request argument is not read. A Nothing reply, or a reply without a DataFormItem,
		''' leaves both properties at their defaults.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(ByVal dfi As DataFormItem)
			SetValues(dfi)
		End Sub
		''' <summary>
		''' Passes the raw XML to the string overload of SetValuesFromDataFormItem, not to
		''' SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

#Region "Properties"
		Public Property [CONSTITUENTINTERESTCODEID]() As System.Nullable(Of Guid)
		Public Property [NOTE]() As String
#End Region
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentInterestAddForm.SpecId
			End Get
		End Property
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			If dfi Is Nothing Then
				Return
			End If
			Dim dfv As DataFormFieldValue = Nothing
			Dim sVal As String = Nothing
			Dim lVal As Guid = Nothing
			Dim val As Object = Nothing
			Dim nDateTime As Nullable(Of DateTime)
			lVal = Nothing
			' lVal is a plain Guid, so a successful read always leaves CONSTITUENTINTERESTCODEID
			' holding a value. A field the item lacks leaves the property as it was.
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", lVal)) Then
				Me.CONSTITUENTINTERESTCODEID = lVal
			End If
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NOTE", sVal)) Then
				Me.NOTE = sVal
			End If
		End Sub
		''' <summary>
		''' Each call starts from an empty DataFormItem, so a save carries nothing over from earlier
		''' calls.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			Dim val As Object = Nothing
			val = Me.CONSTITUENTINTERESTCODEID
			dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", val)
			val = Me.NOTE
			dfi.SetValueIfNotNull("NOTE", val)
			Return dfi
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
#End If
