Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.Xml

Namespace ViewForms.KPIInstance

#Region "Form Service Methods"
	
	''' <summary>
	''' Shared-only loader for the KPI instance form. The private constructor blocks instances.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIInstanceViewForm

		Private Sub New()
		End Sub

		''' <summary>
		''' Fixed spec id that binds this loader to one data form definition; CreateRequest sends
		''' it, and KPIInstanceViewFormData.DataFormInstanceID returns it, so the request and the
		''' data object always name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("32b61347-a7bf-47c1-8339-09f0a4427746")
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' The request returned here carries only the spec id and no RecordID. A caller that uses
		''' it directly must set RecordID before passing it to the request overload of LoadData, as
		''' the string overload does.
		''' </summary>
		Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' The record id is validated first, so an invalid id fails before the request is created
		''' or sent.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			recordId As String) As KPIInstanceViewFormData

			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			' Setting RecordID picks which KPI instance the server loads; the spec id from
			' CreateRequest picks only the form layout.
			request.RecordID = recordId

			' Handing off to the request overload keeps a single fetch path, so both overloads
			' return the same typed result.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Unlike the string overload, this one checks nothing on the request. It sends whatever
		''' RecordID and spec id the caller left on it.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			request As DataFormLoadRequest) As KPIInstanceViewFormData

			' The generic argument fixes the result type. Whatever the service replies, the caller
			' receives a KPIInstanceViewFormData filled from it.
			Return DataFormServices.GetFormData(Of KPIInstanceViewFormData)(provider, request)

        End Function


	End Class
#End Region

#Region "ViewFormData/DataFormItem constructor sets and save sets"

	''' <summary>
	''' Typed holder for one loaded KPI instance. Every way of filling it ends in SetValues: the
	''' reply constructor calls it directly, and the DataFormItem override of
	''' SetValuesFromDataFormItem forwards to it. Apart from GOALVALUE, each field is nullable, so
	''' Nothing marks a value the reply did not supply.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIInstanceViewFormData
		Inherits ViewFormData


		#Region "KPIInstanceViewFormData Declarations - (Field / WebServicesProperty Attribute Name)"
		''' <summary>
		''' Fields start as Nothing and change only through their properties. SetValues writes them
		''' through those properties.
		''' </summary>
		Private _KPICATALOGID As Guid?
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _KPINAME As String
		Private _BUSINESSPROCESSCATALOGID As Guid?
		Private _LASTBUSINESSPROCESSSTATUSID As Guid?
		Private _PARAMETERSID As Guid?
		''' <summary>
		''' GOALVALUE is the only non-nullable field here. When the reply lacks it, it stays 0 and
		''' cannot be told apart from a goal of zero.
		''' </summary>
		Private _GOALVALUE As Decimal
		Private _GOALTYPECODE As Integer?
		Private _USERHASRIGHTSTOKPI As Boolean?
		Private _CURRENCYID As Guid?
		Private _DECIMALPLACES As Integer?
		Private _STATUSCHANGEDALERTID As Guid?
		Private _USERCANGENERATEWSF As Boolean?
		#End Region

		#Region "KPIInstanceViewFormData WebServicesProperty Attributes - (Parameter Direction / IsKey / DataForm Size / DataFormDefault / IsSystemProperty / IsReadOnly)"

		#End Region


		#Region "KPIInstanceViewFormData Properties (Name and Type) - (Field picklist attribute)"
        ''' <summary>
        ''' These properties are plain get/set with no checks. A value assigned from outside is kept
        ''' as given, including Nothing.
        ''' </summary>
        Public Property KPICATALOGID() As Guid? 

            Get
                Return _KPICATALOGID
            End Get
            Set(ByVal value As Guid?)
                _KPICATALOGID = value
            End Set
        End Property

        Public Property NAME() As String 

            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property DESCRIPTION() As String 

            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property KPINAME() As String 

            Get
                Return _KPINAME
            End Get
            Set(ByVal value As String)
                _KPINAME = value
            End Set
        End Property

        Public Property BUSINESSPROCESSCATALOGID() As Guid? 

            Get
                Return _BUSINESSPROCESSCATALOGID
            End Get
            Set(ByVal value As Guid?)
                _BUSINESSPROCESSCATALOGID = value
            End Set
        End Property

        Public Property LASTBUSINESSPROCESSSTATUSID() As Guid? 

            Get
                Return _LASTBUSINESSPROCESSSTATUSID
            End Get
            Set(ByVal value As Guid?)
                _LASTBUSINESSPROCESSSTATUSID = value
            End Set
        End Property

        Public Property PARAMETERSID() As Guid? 

            Get
                Return _PARAMETERSID
            End Get
            Set(ByVal value As Guid?)
                _PARAMETERSID = value
            End Set
        End Property

        Public Property GOALVALUE() As Decimal 

            Get
                Return _GOALVALUE
            End Get
            Set(ByVal value As Decimal)
                _GOALVALUE = value
            End Set
        End Property

        Public Property GOALTYPECODE() As Integer? 

            Get
                Return _GOALTYPECODE
            End Get
            Set(ByVal value As Integer?)
                _GOALTYPECODE = value
            End Set
        End Property

        Public Property USERHASRIGHTSTOKPI() As Boolean? 

            Get
                Return _USERHASRIGHTSTOKPI
            End Get
            Set(ByVal value As Boolean?)
                _USERHASRIGHTSTOKPI = value
            End Set
        End Property

        Public Property CURRENCYID() As Guid? 

            Get
                Return _CURRENCYID
            End Get
            Set(ByVal value As Guid?)
                _CURRENCYID = value
            End Set
        End Property

        Public Property DECIMALPLACES() As Integer? 

            Get
                Return _DECIMALPLACES
            End Get
            Set(ByVal value As Integer?)
                _DECIMALPLACES = value
            End Set
        End Property

        Public Property STATUSCHANGEDALERTID() As Guid? 

            Get
                Return _STATUSCHANGEDALERTID
            End Get
            Set(ByVal value As Guid?)
                _STATUSCHANGEDALERTID = value
            End Set
        End Property

        Public Property USERCANGENERATEWSF() As Boolean? 

            Get
                Return _USERCANGENERATEWSF
            End Get
            Set(ByVal value As Boolean?)
                _USERCANGENERATEWSF = value
            End Set
        End Property
        #End Region

        #Region "KPIInstanceViewFormData Constructors - (New ViewFormData, ViewFormData from Response, ViewFormData from ViewFormItemXML)"

		''' <summary>
		''' With the empty constructor, every nullable field is Nothing and GOALVALUE is 0 until
		''' something fills the object.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(reply As DataFormLoadReply)
			' A null reply, or a reply without a DataFormItem, gives an empty object instead of an
			' exception, so callers must check fields for Nothing.
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(dataFormItemXml As String)
			' The XML string goes to the String overload of SetValuesFromDataFormItem, not to the
			' DataFormItem override below.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region

		#Region "KPIInstanceViewFormData DataFormInstanceID Override - (Returns DataForm SpecID)"
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid

			Get
				' Returns the loader's spec id, so a data object built by any constructor reports
				' the same form as the request that loaded it.
				Return KPIInstanceViewForm.SpecID
			End Get
		End Property
		#End Region

		#Region "KPIInstanceViewFormData SetValues (from DataFormItem) - (Property Copy from DataFormItem)"

		''' <summary>
		''' Each field is copied only when its lookup succeeds; otherwise it keeps its prior value.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			' These locals are shared across all the lookups. Each one is reset just before its
			' next use, so no field starts from the previous field's result.
			Dim objectValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim dateValue As Date?
			Dim boolValue As Boolean
			Dim guidValue As Guid

			' Guid.Empty is only the starting value. A failed lookup leaves the Guid? property
			' Nothing.
			guidValue = Guid.Empty
			' Widening the found Guid into Guid? sets HasValue. For example, a found id makes
			' KPICATALOGID.HasValue True, while a missing one leaves it False.
			If dfi.TryGetValueForPropertyAssignment("KPICATALOGID", guidValue) Then
				Me.KPICATALOGID = guidValue
			End If

			stringValue = Nothing
			' String fields are assigned only on success. A name missing from the item therefore
			' leaves NAME as it was, which is Nothing on a new object.
			If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
				Me.NAME = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
				Me.DESCRIPTION = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("KPINAME", stringValue) Then
				Me.KPINAME = stringValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", guidValue) Then
				Me.BUSINESSPROCESSCATALOGID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LASTBUSINESSPROCESSSTATUSID", guidValue) Then
				Me.LASTBUSINESSPROCESSSTATUSID = guidValue
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", guidValue) Then
				Me.PARAMETERSID = guidValue
			End If

			objectValue = Nothing
			dataFormFieldValue = Nothing
			' A string is parsed with DataListStringValueToDec. Any other non-null value is cast
			' with CType, which throws InvalidCastException if it cannot become a Decimal. Null or
			' DBNull leaves GOALVALUE at its prior value, which is 0 on a fresh object.
			If dfi.TryGetValue("GOALVALUE", dataFormFieldValue) Then
				' The DataFormFieldValue itself may be Nothing even when TryGetValue succeeds, so
				' it is checked before its Value is read.
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso objectValue IsNot DBNull.Value Then
						If TypeOf objectValue Is String Then
							' Example: a string value "12.5" is parsed by DataListStringValueToDec
							' instead of being cast, so string and numeric replies both end up as
							' a Decimal.
							Me.GOALVALUE = DataListUtility.DataListStringValueToDec(CType(objectValue, String))
						Else
							' VB's CType from Object converts rather than strictly unboxing. A
							' boxed Integer 5 becomes 5D here, and a boxed Decimal 12.5 passes
							' through unchanged.
							Me.GOALVALUE = CType(objectValue, Decimal)
						End If
					End If
				End If
			End If

			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Empty Integer? shared by the GOALTYPECODE and DECIMALPLACES branches below.
			Dim nullInt32 As Integer? = New Integer?
			' GOALTYPECODE is read through the raw field value instead of
			' TryGetValueForPropertyAssignment. This lets string codes go through
			' DataListStringValueToInt.
			If dfi.TryGetValue("GOALTYPECODE", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					' Null and DBNull are filtered out before conversion, so GOALTYPECODE stays
					' Nothing for them. String codes are parsed with DataListStringValueToInt.
					If Not (objectValue Is Nothing) AndAlso objectValue IsNot DBNull.Value Then
						If TypeOf objectValue Is String Then
							Me.GOALTYPECODE = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							' Example: a boxed Integer 3 becomes an Integer? holding 3. A boxed
							' Long 3 is converted by VB's runtime conversion to the same result.
							Me.GOALTYPECODE = If(objectValue Is Nothing, nullInt32, CType(objectValue, Integer?))
						End If
					End If
				End If
			End If

			' The Boolean? target keeps a missing flag as Nothing rather than False.
			boolValue = False
			' On success the flag is stored as True or False. Only a failed lookup keeps
			' USERHASRIGHTSTOKPI at Nothing, so callers can tell "not sent" from "no rights".
			If dfi.TryGetValueForPropertyAssignment("USERHASRIGHTSTOKPI", boolValue) Then
				Me.USERHASRIGHTSTOKPI = boolValue
			End If

			guidValue = Guid.Empty
			' Follows the same Guid pattern as KPICATALOGID: a found id sets CURRENCYID, and a
			' missing one leaves it unchanged.
			If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guidValue) Then
				Me.CURRENCYID = guidValue
			End If

			objectValue = Nothing
			dataFormFieldValue = Nothing
			' Handled the same way as GOALTYPECODE: a string such as "2" is parsed to 2, and any
			' other value is converted with CType to Integer?.
			If dfi.TryGetValue("DECIMALPLACES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso objectValue IsNot DBNull.Value Then
						If TypeOf objectValue Is String Then
							' The parse result is assigned straight to the Integer? property. A
							' string such as "2" therefore becomes DECIMALPLACES = 2.
							Me.DECIMALPLACES = DataListUtility.DataListStringValueToInt(CType(objectValue, String))
						Else
							Me.DECIMALPLACES = If(objectValue Is Nothing, nullInt32, CType(objectValue, Integer?))
						End If
					End If
				End If
			End If

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATUSCHANGEDALERTID", guidValue) Then
				Me.STATUSCHANGEDALERTID = guidValue
			End If

			boolValue = False
			' Uses the same pattern as USERHASRIGHTSTOKPI. A missing USERCANGENERATEWSF stays
			' Nothing rather than becoming False.
			If dfi.TryGetValueForPropertyAssignment("USERCANGENERATEWSF", boolValue) Then
				Me.USERCANGENERATEWSF = boolValue
			End If

		End Sub
        #End Region


        #Region "KPIInstanceViewFormData SetValuesFromDataFormItem - (Copys values from DataFormItem Xml)"

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            ' SetValues assigns only the fields it finds, so calling this on an object that is
            ' already filled merges the values. Fields present in dataFormItem are overwritten,
            ' and absent ones keep their earlier values.
            Me.SetValues(dataFormItem)
        End Sub
        #End Region

        #Region "KPIInstanceViewFormData BuildItemListForSave - (Gets an item set for Save function)"

        #End Region


	End Class
#End Region

#Region "SubFormData Declaration if any"
			
#End Region

End Namespace
