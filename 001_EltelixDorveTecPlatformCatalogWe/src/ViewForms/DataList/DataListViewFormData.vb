' Carries the values of one data list view form as properties, filled from a DataFormItem returned
' by the data form service. An instance can be built empty, from a DataFormLoadReply, or from an
' XML string, and each loaded path ends in SetValues. SetValues copies fields by name into the
' matching properties. A field the item lacks leaves its property at Nothing, so callers can tell
' an absent value from an empty or false one. DataFormInstanceID links the object to the spec ID
' held by DataListViewForm.
Option Strict On
Option Explicit On
Option Infer On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace ViewForms.DataList
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class DataListViewFormData
		Inherits ViewFormData
		Public Property SYSTEMRECORDID() As System.Nullable(Of System.Guid)
		
		Public Property DESCRIPTION() As String
		
		Public Property AUTHOR() As String
		
		Public Property DATEADDED() As System.Nullable(Of System.DateTime)
		
		Public Property DATECHANGED() As System.Nullable(Of System.DateTime)
		
		Public Property ISUSERDEFINED() As System.Nullable(Of Boolean)
		
		Public Property CONTEXTRECORDTYPENAME() As String
		
		Public Property IMPLEMENTATION() As String
		
		Public Property SECURITYUIFOLDER() As String
		
		Public Property INSTALLEDPRODUCTLIST() As String
		
		Public Property INSTALLED() As System.Nullable(Of Boolean)
		
		Public Property NAME() As String
		
		Public Property SPECUINAME() As String
		
		Public Property UINAME() As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' A missing reply, or a reply without a DataFormItem, is not an error here: the instance
		''' comes back with every property still Nothing.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' The XML goes to the String overload of SetValuesFromDataFormItem, which this class does
		''' not declare, instead of straight to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return DataListViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Each field is looked up by its exact name and written only when the lookup returns True.
		''' A second call therefore overwrites present fields but leaves earlier values for absent
		''' ones in place.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
			' Setup temp variables used later on
			Dim tempValue As Object = Nothing
			Dim tempField As DataFormFieldValue = Nothing
			Dim tempBoolNoTime As Boolean
			Dim tempDateTimeNoTime As Nullable(Of Date)
			Dim tempGuid As System.Guid = System.Guid.Empty
			Dim tempString As String = Nothing
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", tempGuid) Then
				SYSTEMRECORDID = tempGuid
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempString) Then
				DESCRIPTION = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("AUTHOR", tempString) Then
				AUTHOR = tempString
			End If
			
			
			tempDateTimeNoTime = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEADDED", tempDateTimeNoTime) Then
				DATEADDED = tempDateTimeNoTime
			End If
			
			tempDateTimeNoTime = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATECHANGED", tempDateTimeNoTime) Then
				DATECHANGED = tempDateTimeNoTime
			End If
			
			' The temp is a plain Boolean, so a found field always yields True or False;
			' ISUSERDEFINED stays Nothing only when the lookup fails.
			tempBoolNoTime = False
			If dfi.TryGetValueForPropertyAssignment("ISUSERDEFINED", tempBoolNoTime) Then
				ISUSERDEFINED = tempBoolNoTime
			End If
			
			tempValue = Nothing
			tempField = Nothing
			' This field is read as a raw DataFormFieldValue instead of through
			' TryGetValueForPropertyAssignment. A Nothing field, a Nothing value or DBNull.Value
			' each leave CONTEXTRECORDTYPENAME untouched.
			If dfi.TryGetValue("CONTEXTRECORDTYPENAME", tempField) Then
				If (Not (tempField) Is Nothing) Then
					tempValue = tempField.Value
					If ((Not (tempValue) Is Nothing) _
								AndAlso (Not (tempValue) Is DBNull.Value)) Then
						If (TypeOf (tempValue) Is String) Then
							CONTEXTRECORDTYPENAME = CType(tempValue,String)
						Else
							' Non-string values are converted with CStr, so an Integer 5 stored in
							' the field becomes the string "5".
							CONTEXTRECORDTYPENAME = CStr(tempValue)
						End If
					End If
				End If
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("IMPLEMENTATION", tempString) Then
				IMPLEMENTATION = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", tempString) Then
				SECURITYUIFOLDER = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", tempString) Then
				INSTALLEDPRODUCTLIST = tempString
			End If
			
			tempBoolNoTime = False
			If dfi.TryGetValueForPropertyAssignment("INSTALLED", tempBoolNoTime) Then
				INSTALLED = tempBoolNoTime
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
				NAME = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPECUINAME", tempString) Then
				SPECUINAME = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("UINAME", tempString) Then
				UINAME = tempString
			End If
			
		End Sub
		
		''' <summary>
		''' Routes the base-class entry point to SetValues, so every loading path fills the
		''' properties the same way.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
