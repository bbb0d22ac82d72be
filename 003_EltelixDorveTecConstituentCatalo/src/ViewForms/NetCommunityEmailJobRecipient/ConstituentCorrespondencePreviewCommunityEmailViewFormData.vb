Imports System.CodeDom.Compiler

Namespace ViewForms.NetCommunityEmailJobRecipient
''' <summary>
''' Holds a read-only preview of one email sent to a supporter. Every property is nullable or a
''' string, so Nothing marks a field the reply did not supply. SetValues assigns only the fields it
''' finds and never clears the others.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentCorrespondencePreviewCommunityEmailViewFormData
Inherits Global.Eltelix.DorveTec.WebAPI.ViewFormData

        #Region "Property backing values"

        #End Region

        Private _EMAILNAME As String

        ''' <summary>
        ''' SENTDATE and OPENEDDATE are read into a nullable DateTime holder that is reset to
        ''' Nothing before each lookup.
        ''' </summary>
        Private _SENTDATE As Nullable( Of Global.System.DateTime )

        ''' <summary>
        ''' The nullable flags keep "not supplied" apart from False.
        ''' </summary>
        Private _BOUNCED As Nullable( Of Boolean )

        Private _BOUNCETEXT As String

        Private _EMAILADDRESS As String

        Private _OPENED As Nullable( Of Boolean )

        Private _OPENEDDATE As Nullable( Of Global.System.DateTime )

        Private _CLICKEDTHROUGH As Nullable( Of Boolean )

        Private _DONATED As Nullable( Of Boolean )

        Private _EMAILSUBJECT As String

        Private _URL As String

        Private _APPEALNAME As String

        Private _OPTEDOUT As Nullable( Of Boolean )

        ''' <summary>
        ''' There are five fixed link slots. Each name and URL is loaded on its own, so a name can
        ''' be set while the URL with the same number is Nothing.
        ''' </summary>
        Private _LINKPAGENAME1 As String

        Private _LINKPAGENAME2 As String

        Private _LINKPAGENAME3 As String

        Private _LINKPAGENAME4 As String

        Private _LINKPAGENAME5 As String

        Private _LINKPAGEURL1 As String

        Private _LINKPAGEURL2 As String

        Private _LINKPAGEURL3 As String

        Private _LINKPAGEURL4 As String

        Private _LINKPAGEURL5 As String

        ''' <summary>
        ''' DONATIONAMOUNT is the only decimal here and the only field read through the TryGetValue
        ''' path rather than the typed lookup.
        ''' </summary>
        Private _DONATIONAMOUNT As Nullable( Of Decimal )

        #Region "Property Accessors"

		Public Property EMAILNAME As String
			Get
				Return Me._EMAILNAME
			End Get
			Set(value As String)
				Me._EMAILNAME = value
			End Set
		End Property

		Public Property SENTDATE As Nullable( Of Global.System.DateTime )
			Get
				Return Me._SENTDATE
			End Get
			Set(value As Nullable( Of Global.System.DateTime ))
				Me._SENTDATE = value
			End Set
		End Property

		Public Property BOUNCED As Nullable( Of Boolean )
			Get
				Return Me._BOUNCED
			End Get
			Set(value As Nullable( Of Boolean ))
				Me._BOUNCED = value
			End Set
		End Property

		Public Property BOUNCETEXT As String
			Get
				Return Me._BOUNCETEXT
			End Get
			Set(value As String)
				Me._BOUNCETEXT = value
			End Set
		End Property

		Public Property EMAILADDRESS As String
			Get
				Return Me._EMAILADDRESS
			End Get
			Set(value As String)
				Me._EMAILADDRESS = value
			End Set
		End Property

		Public Property OPENED As Nullable( Of Boolean )
			Get
				Return Me._OPENED
			End Get
			Set(value As Nullable( Of Boolean ))
				Me._OPENED = value
			End Set
		End Property

		Public Property OPENEDDATE As Nullable( Of Global.System.DateTime )
			Get
				Return Me._OPENEDDATE
			End Get
			Set(value As Nullable( Of Global.System.DateTime ))
				Me._OPENEDDATE = value
			End Set
		End Property

		Public Property CLICKEDTHROUGH As Nullable( Of Boolean )
			Get
				Return Me._CLICKEDTHROUGH
			End Get
			Set(value As Nullable( Of Boolean ))
				Me._CLICKEDTHROUGH = value
			End Set
		End Property

		Public Property DONATED As Nullable( Of Boolean )
			Get
				Return Me._DONATED
			End Get
			Set(value As Nullable( Of Boolean ))
				Me._DONATED = value
			End Set
		End Property

		Public Property EMAILSUBJECT As String
			Get
				Return Me._EMAILSUBJECT
			End Get
			Set(value As String)
				Me._EMAILSUBJECT = value
			End Set
		End Property

		Public Property URL As String
			Get
				Return Me._URL
			End Get
			Set(value As String)
				Me._URL = value
			End Set
		End Property

		Public Property APPEALNAME As String
			Get
				Return Me._APPEALNAME
			End Get
			Set(value As String)
				Me._APPEALNAME = value
			End Set
		End Property

		Public Property OPTEDOUT As Nullable( Of Boolean )
			Get
				Return Me._OPTEDOUT
			End Get
			Set(value As Nullable( Of Boolean ))
				Me._OPTEDOUT = value
			End Set
		End Property

		Public Property LINKPAGENAME1 As String
			Get
				Return Me._LINKPAGENAME1
			End Get
			Set(value As String)
				Me._LINKPAGENAME1 = value
			End Set
		End Property

		Public Property LINKPAGENAME2 As String
			Get
				Return Me._LINKPAGENAME2
			End Get
			Set(value As String)
				Me._LINKPAGENAME2 = value
			End Set
		End Property

		Public Property LINKPAGENAME3 As String
			Get
				Return Me._LINKPAGENAME3
			End Get
			Set(value As String)
				Me._LINKPAGENAME3 = value
			End Set
		End Property

		Public Property LINKPAGENAME4 As String
			Get
				Return Me._LINKPAGENAME4
			End Get
			Set(value As String)
				Me._LINKPAGENAME4 = value
			End Set
		End Property

		Public Property LINKPAGENAME5 As String
			Get
				Return Me._LINKPAGENAME5
			End Get
			Set(value As String)
				Me._LINKPAGENAME5 = value
			End Set
		End Property

		Public Property LINKPAGEURL1 As String
			Get
				Return Me._LINKPAGEURL1
			End Get
			Set(value As String)
				Me._LINKPAGEURL1 = value
			End Set
		End Property

		Public Property LINKPAGEURL2 As String
			Get
				Return Me._LINKPAGEURL2
			End Get
			Set(value As String)
				Me._LINKPAGEURL2 = value
			End Set
		End Property

		Public Property LINKPAGEURL3 As String
			Get
				Return Me._LINKPAGEURL3
			End Get
			Set(value As String)
				Me._LINKPAGEURL3 = value
			End Set
		End Property

		Public Property LINKPAGEURL4 As String
			Get
				Return Me._LINKPAGEURL4
			End Get
			Set(value As String)
				Me._LINKPAGEURL4 = value
			End Set
		End Property

		Public Property LINKPAGEURL5 As String
			Get
				Return Me._LINKPAGEURL5
			End Get
			Set(value As String)
				Me._LINKPAGEURL5 = value
			End Set
		End Property

		Public Property DONATIONAMOUNT As Nullable( Of Decimal )
			Get
				Return Me._DONATIONAMOUNT
			End Get
			Set(value As Nullable( Of Decimal ))
				Me._DONATIONAMOUNT = value
			End Set
		End Property

        #End Region

        #Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="ConstituentCorrespondencePreviewCommunityEmailViewFormData" /> instance.
		''' </summary>
		Public Sub New()

			MyBase.New()
		End Sub

		''' <summary>
		''' Creates a new <see cref="ConstituentCorrespondencePreviewCommunityEmailViewFormData" /> instance using a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply" />.
		''' </summary>
		''' <param name="reply">Specifies the load reply to use to initialize the values for the new instance.</param>
		Public Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			MyBase.New()
			' A null reply, or a reply without a DataFormItem, yields an instance with every
			' property Nothing instead of an exception.
			If ((reply IsNot Nothing) _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new <see cref="ConstituentCorrespondencePreviewCommunityEmailViewFormData" /> instance using an XML representation that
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
		''' Gets the ID associated with the &quot;Constituent Correspondence Preview Community Email&quot; data form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Global.System.Guid
			Get
				' This must equal the SpecId of
				' ConstituentCorrespondencePreviewCommunityEmailViewForm, since both identify the
				' same server data form.
				Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.NetCommunityEmailJobRecipient.ConstituentCorrespondencePreviewCommunityEmailViewForm.SpecId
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
        Dim tempDateTime as Nullable(of DateTime) = Nothing
        ' This is a plain Boolean, not a nullable one, so setting it to Nothing makes it False.
        ' Every flag the lookup finds is therefore stored as a definite True or False, and a flag
        ' stays Nothing only when its lookup returns False.
        Dim tempBooleanValue as Boolean = Nothing

			' Reset the temp property value holders
			tempValue = Nothing
			tempFieldValue = Nothing
			tempStringValue = Nothing
			tempDateTime = Nothing
			tempBooleanValue = Nothing

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			' Each field is looked up and assigned independently, so the order of these blocks
			' does not affect the result.
			If dfi.TryGetValueForPropertyAssignment(
						"EMAILNAME", tempStringValue) Then
				Me.EMAILNAME = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempDateTime = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"SENTDATE", tempDateTime) Then
				Me.SENTDATE = tempDateTime
			End If

			' Load Optional, Added bypassing Value
			tempBooleanValue = Nothing

			' Resetting the holder to False before each lookup keeps one flag's value from
			' carrying into the next.
			If dfi.TryGetValueForPropertyAssignment(
						"BOUNCED", tempBooleanValue) Then
				Me.BOUNCED = tempBooleanValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"BOUNCETEXT", tempStringValue) Then
				Me.BOUNCETEXT = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"EMAILADDRESS", tempStringValue) Then
				Me.EMAILADDRESS = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempBooleanValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"OPENED", tempBooleanValue) Then
				Me.OPENED = tempBooleanValue
			End If

			' Load Optional, Added bypassing Value
			tempDateTime = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"OPENEDDATE", tempDateTime) Then
				Me.OPENEDDATE = tempDateTime
			End If

			' Load Optional, Added bypassing Value
			tempBooleanValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"CLICKEDTHROUGH", tempBooleanValue) Then
				Me.CLICKEDTHROUGH = tempBooleanValue
			End If

			' Load Optional, Added bypassing Value
			tempBooleanValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"DONATED", tempBooleanValue) Then
				Me.DONATED = tempBooleanValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"EMAILSUBJECT", tempStringValue) Then
				Me.EMAILSUBJECT = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"URL", tempStringValue) Then
				Me.URL = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"APPEALNAME", tempStringValue) Then
				Me.APPEALNAME = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempBooleanValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"OPTEDOUT", tempBooleanValue) Then
				Me.OPTEDOUT = tempBooleanValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGENAME1", tempStringValue) Then
				Me.LINKPAGENAME1 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGENAME2", tempStringValue) Then
				Me.LINKPAGENAME2 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGENAME3", tempStringValue) Then
				Me.LINKPAGENAME3 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGENAME4", tempStringValue) Then
				Me.LINKPAGENAME4 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGENAME5", tempStringValue) Then
				Me.LINKPAGENAME5 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGEURL1", tempStringValue) Then
				Me.LINKPAGEURL1 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGEURL2", tempStringValue) Then
				Me.LINKPAGEURL2 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGEURL3", tempStringValue) Then
				Me.LINKPAGEURL3 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGEURL4", tempStringValue) Then
				Me.LINKPAGEURL4 = tempStringValue
			End If

			' Load Optional, Added bypassing Value
			tempStringValue = Nothing

			If dfi.TryGetValueForPropertyAssignment(
						"LINKPAGEURL5", tempStringValue) Then
				Me.LINKPAGEURL5 = tempStringValue
			End If

			' Load Optional, Getting Value
			tempValue = Nothing
			tempFieldValue = Nothing

			' DONATIONAMOUNT is read through TryGetValue because the value may arrive as a string,
			' which DataListStringValueToDec parses. A missing field, a null or DBNull leaves it
			' Nothing on a new instance.
			If dfi.TryGetValue(
						"DONATIONAMOUNT", tempFieldValue) Then

				' Loading Field Value as PropertyValue
				If (tempFieldValue IsNot Nothing) Then

					tempValue = tempFieldValue.Value
					If (tempValue IsNot Nothing) _
								AndAlso (tempValue IsNot Global.System.DBNull.Value) Then

						If (TypeOf tempValue Is String) Then
							Me.DONATIONAMOUNT = Global.Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(
								CType(
									tempValue,
									String))

						Else
							' Assigning the Object to a nullable Decimal compiles only with Option
							' Strict Off. A value that cannot convert to Decimal throws at run
							' time.
							Me.DONATIONAMOUNT = tempValue
						End If

					End If
				End If
			End If

		End Sub

        ''' <summary>
		''' Set values onto the form data instance based on the values sent in the
		''' &lt;see cref=&quot;Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem&quot; /&gt;.
		''' </summary>
		''' <param name="dataFormItem">The data form item to use to set values onto the instance from.</param>
		Public Overrides Sub SetValuesFromDataFormItem(
					dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			' Both loading paths go through SetValues. Calling it again on a filled instance
			' merges new values over old ones.
			Me.SetValues(dataFormItem)
		End Sub

        #End Region

    End Class
End Namespace
