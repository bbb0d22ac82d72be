' Maps the origin code table between its display strings and
' EmailAddressEditForm2Data.ORIGINCODEVALUES members, and GetList gives the strings in index
' order.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.CodeDom.Compiler

Namespace EditForms.EmailAddress
	Public NotInheritable Class EmailAddressEditForm2Codes

#Region " CodeTable Codes "
			'EmailAddressEditForm2.ORIGINCODEVALUES

		Private Sub New() 
		End Sub


		''' <summary>
		''' Each call returns a new two-element array, with "User" at index 0 and "Web Forms" at
		''' index 1.
		''' </summary>
		Public Shared Function ORIGINCODEVALUES_GetList() As String()
			Dim items(1) As String
			items(0) = "User"
			items(1) = "Web Forms"
			Return items
		End Function

		''' <summary>
		''' Any description other than the two listed ones, including Nothing, throws
		''' ArgumentOutOfRangeException naming the parameter.
		''' </summary>
		Public Shared Function ORIGINCODEVALUES_GetId(description As String) As EmailAddressEditForm2Data.ORIGINCODEVALUES
			Select Case description
				Case "User"
					Return EmailAddressEditForm2Data.ORIGINCODEVALUES.User
				Case "Web Forms"
					Return EmailAddressEditForm2Data.ORIGINCODEVALUES.Web_Forms
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' This is the reverse of GetId, so GetDescription(GetId("Web Forms")) gives "Web Forms".
		''' An unknown id returns String.Empty instead of throwing.
		''' </summary>
		Public Shared Function ORIGINCODEVALUES_GetDescription(id As EmailAddressEditForm2Data.ORIGINCODEVALUES) As String
			Select Case id
				Case EmailAddressEditForm2Data.ORIGINCODEVALUES.User
					Return "User"
				Case EmailAddressEditForm2Data.ORIGINCODEVALUES.Web_Forms
					Return "Web Forms"
				Case Else
					Return String.Empty
			End Select
		End Function

#End Region



	End Class
End Namespace
