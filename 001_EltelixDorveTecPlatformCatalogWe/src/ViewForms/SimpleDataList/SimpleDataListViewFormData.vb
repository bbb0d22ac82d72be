' Holds the fields of one loaded data form as typed properties, filled from a DataFormItem
' returned by the service. SimpleDataListViewForm.LoadData requests the form by its spec ID and
' returns this type through DataFormServices.GetFormData. DataFormInstanceID points back at that
' same spec ID, so the data object and its load request stay paired. Each constructor that
' receives data funnels into SetValues, which copies only the fields found in the item, so absent
' fields keep their default of Nothing.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.SimpleDataList

	''' <summary>
	''' A class to load data for a data form.
	''' </summary>
	''' <remarks>
	''' This data form's specification RECORD ID is "b036b543-12ab-4a59-b0d2-8c2ecacaab2f"
	''' This code may be regenerated... do not modify.
	''' Please refer to the SimpleDataListViewForm class for additional usage information.
	''' </remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SimpleDataListViewFormData
		Inherits ViewFormData

		Public Sub New()
			MyBase.New
		End Sub

        ''' <summary>
        ''' Builds from a load reply; when the reply or its DataFormItem is Nothing, no field is
        ''' read and every property stays Nothing.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            If reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False Then
                SetValues(dfi:=reply.DataFormItem)
            End If
        End Sub

		''' <summary>
		''' Under Option Strict On the string argument binds to a SetValuesFromDataFormItem overload
		''' that accepts the XML text, not to the DataFormItem override in this class.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml as String)
            MyBase.New()
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return SimpleDataListViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Reads each field by its upper-case key and assigns a property only when
		''' TryGetValueForPropertyAssignment returns True, so an item without DATEADDED leaves
		''' DATEADDED at Nothing rather than at a default date.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim val As Object = Nothing
			
			Dim strValue As String = Nothing
			Dim guidValue As Guid = Guid.Empty
			Dim boolValue As Boolean = false
			Dim dateValue As Date? = Nothing
			
            ' Each scratch variable is reset before its lookup, so a value read for one field
            ' cannot carry into the ByRef argument of the next call.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", guidValue) Then SYSTEMRECORDID = guidValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then DESCRIPTION = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("AUTHOR", strValue) Then AUTHOR = strValue
            dateValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEADDED", dateValue) Then DATEADDED = dateValue
            dateValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATECHANGED", dateValue) Then DATECHANGED = dateValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("IMPLEMENTATION", strValue) Then IMPLEMENTATION = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", strValue) Then INSTALLEDPRODUCTLIST = strValue
            boolValue = false
            ' INSTALLED is nullable while boolValue is not, so a found False is stored as False,
            ' and only a missing field leaves Nothing.
            If dfi.TryGetValueForPropertyAssignment("INSTALLED", boolValue) Then INSTALLED = boolValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then NAME = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPECUINAME", strValue) Then SPECUINAME = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("UINAME", strValue) Then UINAME = strValue
			
		End Sub


		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem as XmlTypes.DataForms.DataFormItem)
			SetValues(dfi:=dataFormItem)
		End Sub

		Public Property SYSTEMRECORDID As System.Nullable(Of System.Guid)

		Public Property DESCRIPTION As System.String

		Public Property AUTHOR As System.String

		Public Property DATEADDED As System.Nullable(Of DateTime)

		Public Property DATECHANGED As System.Nullable(Of DateTime)

		Public Property IMPLEMENTATION As System.String

		Public Property INSTALLEDPRODUCTLIST As System.String

		Public Property INSTALLED As System.Nullable(Of System.Boolean)

		Public Property NAME As System.String

		Public Property SPECUINAME As System.String

		Public Property UINAME As System.String

	End Class
End Namespace
