Option Strict On
Option Explicit On
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace ViewForms.Constituent
#Region "Form Definition: ConstituentProfileConstituentInformationViewForm"
''' <summary>
''' Entry point for loading the constituent information view form by record ID. It holds no state of
''' its own.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileConstituentInformationViewForm
   ''' <summary>
   ''' Private so the class is never instantiated; it is used only through its Shared members.
   ''' </summary>
   Private Sub New()
   End Sub

#Region "Data Form Retrieval Interface"
   ''' <summary>
   ''' The single id for this form. CreateRequest sends it, and the data class reports it as its
   ''' DataFormInstanceID, so changing it changes both.
   ''' </summary>
   Private Shared ReadOnly _specId As New Guid

   ''' <summary>
   '''  Retrieves the Data form Spec Id.
   ''' </summary>
   Public Shared ReadOnly Property SpecId() As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   '''  Creates a Data form Retrieval request.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      ' Public so a caller can adjust the request, such as its RecordID, and then pass it to the
      ' request overload of LoadData.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentProfileConstituentInformationViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="recordId">The record ID to load</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentProfileConstituentInformationViewFormData
      ' The record ID is checked before any request is built. The overload that takes a request
      ' does not run this check, so callers who build their own request skip it.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId

      Return LoadData(provider, request)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentProfileConstituentInformationViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="request">The request object</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentProfileConstituentInformationViewFormData
      ' Both LoadData overloads end in this call. Anything that must happen on every load belongs
      ' here rather than in the record ID overload.
      Return DataFormServices.GetFormData(Of ConstituentProfileConstituentInformationViewFormData)(provider, request)
   End Function

#End Region
End Class
#End Region

#Region "Form Data Definition: ConstituentProfileConstituentInformationViewFormData"
''' <summary>
''' Flags describing the constituent as loaded from the form. Each flag is nullable, so a field the
''' reply does not supply stays Nothing rather than becoming False.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileConstituentInformationViewFormData
   Inherits ViewFormData

   Private _ISGROUP As Boolean?

   ''' <value>Gets or sets a value indicating whether the constituent is a group.</value>
   Public Property ISGROUP() As Boolean?
      Get
         Return _ISGROUP
      End Get
      Set(ByVal value As Boolean?)
         _ISGROUP = value
      End Set
   End Property

   Private _ISHOUSEHOLD As Boolean?

   ''' <value>Gets or sets a value indicating whether the constituent is a household.</value>
   Public Property ISHOUSEHOLD() As Boolean?
      Get
         Return _ISHOUSEHOLD
      End Get
      Set(ByVal value As Boolean?)
         _ISHOUSEHOLD = value
      End Set
   End Property

   Private _PRIMARYCONTACTID As Guid?

   ''' <value>Gets or sets the id of the group's primary contact constituent.</value>
   Public Property PRIMARYCONTACTID() As Nullable(Of Guid)
      Get
         Return _PRIMARYCONTACTID
      End Get
      Set(ByVal value As Nullable(Of Guid))
         _PRIMARYCONTACTID = value
      End Set
   End Property

   Private _GROUPINCLUDESMEMBERGIVING As Boolean?

   ''' <value>Gets or sets a value indicating whether the group profile includes member giving.</value>
   Public Property GROUPINCLUDESMEMBERGIVING() As Boolean?
      Get
         Return _GROUPINCLUDESMEMBERGIVING
      End Get
      Set(ByVal value As Boolean?)
         _GROUPINCLUDESMEMBERGIVING = value
      End Set
   End Property

   Private _ISORGANIZATION As Boolean?

   ''' <value>Gets or sets a value indicating whether the constituent is an organization.</value>
   Public Property ISORGANIZATION() As Boolean?
      Get
         Return _ISORGANIZATION
      End Get
      Set(ByVal value As Boolean?)
         _ISORGANIZATION = value
      End Set
   End Property

   Private _CONSTITUENTINHOUSEHOLD As Boolean?

   ''' <value>Gets or sets a value indicating whether the constituent is in a household.</value>
   Public Property CONSTITUENTINHOUSEHOLD() As Boolean?
      Get
         Return _CONSTITUENTINHOUSEHOLD
      End Get
      Set(ByVal value As Boolean?)
         _CONSTITUENTINHOUSEHOLD = value
      End Set
   End Property


   ''' <summary>
   '''  Initialize a new <see cref="ConstituentProfileConstituentInformationViewFormData" />.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   '''  Initializes a new <see cref="ConstituentProfileConstituentInformationViewFormData" /> from a <see cref="DataFormLoadReply"/>.
   ''' </summary>
   ''' <param name="reply">A <see cref="DataFormLoadReply" /> to initialize this class with.</param>
   Sub New(ByVal reply As DataFormLoadReply)
      ' A null reply, or a reply with no DataFormItem, leaves every property Nothing instead of
      ' throwing.
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
         SetValues(reply.DataFormItem)
      End If
   End Sub

   ''' <summary>
   '''  Initialize a new <see cref="ConstituentProfileConstituentInformationViewFormData" />.
   ''' </summary>
   ''' <param name="dataFormItemXml">dataFormItemXml used to initialize the base object.</param>
   Public Sub New(ByVal dataFormItemXml As String)
      ' This goes through the base class overload that takes XML text. The override below takes a
      ' DataFormItem instead.
      Me.SetValuesFromDataFormItem(dataFormItemXml)
   End Sub

#Region "Base Overrides"
   ''' <summary>
   '''  Gets the software spec id for this form data.
   ''' </summary>
   Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
         ' Returns the form definition's SpecId so the data class and the form that loads it
         ' always share one id.
         Return ConstituentProfileConstituentInformationViewForm.SpecId
      End Get
   End Property
#End Region

#Region "Shared Value Assignment Code"

   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dfi">A <see cref="DataFormItem" /> to populate this class with.</param>
   Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim value As Object = Nothing
      Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim boolValue As Boolean = False
      Dim guidValue As Guid = Nothing

      ' Reset before each lookup so the variable never carries the previous field's result into
      ' the next call.
      boolValue = False
      ' ISGROUP is assigned only when the lookup returns True; otherwise it keeps its current
      ' value, which is Nothing on a new instance. Nothing therefore means the reply gave no
      ' usable value, which is distinct from False.
      If dfi.TryGetValueForPropertyAssignment("ISGROUP", boolValue) Then
         ISGROUP = boolValue
      End If

      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValue) Then
         ISHOUSEHOLD = boolValue
      End If

      ' Reset before the lookup, as with the Boolean fields.
      guidValue = Guid.Empty
      ' PRIMARYCONTACTID is set only when the lookup returns True. Otherwise it keeps its current
      ' value, which is Nothing on a new instance.
      If dfi.TryGetValueForPropertyAssignment("PRIMARYCONTACTID", guidValue) Then
         PRIMARYCONTACTID = guidValue
      End If

      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("GROUPINCLUDESMEMBERGIVING", boolValue) Then
         GROUPINCLUDESMEMBERGIVING = boolValue
      End If

      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", boolValue) Then
         ISORGANIZATION = boolValue
      End If

      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINHOUSEHOLD", boolValue) Then
         CONSTITUENTINHOUSEHOLD = boolValue
      End If

   End Sub
#End Region

#Region "Base Overrides"
   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dataFormItem">A <see cref="DataFormItem" /> to populate this class with.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' Sends base class population through SetValues, so every construction path assigns the same
      ' fields with the same keys.
      Me.SetValues(dataFormItem)
   End Sub
#End Region

End Class
#End Region

#Region "Form Definition: ConstituentProfilePageExpressionViewForm"
''' <summary>
''' Entry point for loading the profile page expression view form by record ID. It holds no state of
''' its own.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfilePageExpressionViewForm
   Private Sub New()
   End Sub

#Region "Data Form Retrieval Interface"
   Private Shared ReadOnly _specId As New Guid

   ''' <summary>
   '''  Retrieves the Data form Spec Id.
   ''' </summary>
   Public Shared ReadOnly Property SpecId() As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   '''  Creates a Data form Retrieval request.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentProfilePageExpressionViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="recordId">The record ID to load</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentProfilePageExpressionViewFormData
      ' Checked here only; callers of the request overload skip this check.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId

      Return LoadData(provider, request)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentProfilePageExpressionViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="request">The request object</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentProfilePageExpressionViewFormData
      Return DataFormServices.GetFormData(Of ConstituentProfilePageExpressionViewFormData)(provider, request)
   End Function

#End Region
End Class
#End Region

#Region "Form Data Definition: ConstituentProfilePageExpressionViewFormData"
''' <summary>
''' Holds the profile page header name and the organization flag loaded from the form.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfilePageExpressionViewFormData
   Inherits ViewFormData

   Private _NAME As String

   ''' <value>Gets or sets the name of the constituent.</value>
   Public Property NAME() As String
      Get
         Return _NAME
      End Get
      Set(ByVal value As String)
         _NAME = value
      End Set
   End Property

   Private _ISORG As Boolean?

   ''' <value>Gets or sets a value indicating whether the constituent is an organization.</value>
   Public Property ISORG() As Boolean?
      Get
         Return _ISORG
      End Get
      Set(ByVal value As Boolean?)
         _ISORG = value
      End Set
   End Property


   ''' <summary>
   '''  Initialize a new <see cref="ConstituentProfilePageExpressionViewFormData" />.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   '''  Initializes a new <see cref="ConstituentProfilePageExpressionViewFormData" /> from a <see cref="DataFormLoadReply"/>.
   ''' </summary>
   ''' <param name="reply">A <see cref="DataFormLoadReply" /> to initialize this class with.</param>
   Sub New(ByVal reply As DataFormLoadReply)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
         SetValues(reply.DataFormItem)
      End If
   End Sub

   ''' <summary>
   '''  Initialize a new <see cref="ConstituentProfilePageExpressionViewFormData" />.
   ''' </summary>
   ''' <param name="dataFormItemXml">dataFormItemXml used to initialize the base object.</param>
   Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
   End Sub

#Region "Base Overrides"
   ''' <summary>
   '''  Gets the software spec id for this form data.
   ''' </summary>
   Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
         Return ConstituentProfilePageExpressionViewForm.SpecId
      End Get
   End Property
#End Region

#Region "Shared Value Assignment Code"

   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dfi">A <see cref="DataFormItem" /> to populate this class with.</param>
   Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim value As Object = Nothing
      Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim stringValue As String = Nothing
      Dim boolValue As Boolean = False
      Dim dateValue As DateTime?

      ' Reset before the lookup. NAME is assigned only when the lookup returns True, so on a new
      ' instance it stays Nothing otherwise.
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
         NAME = stringValue
      End If

      ' No reset comes before this lookup. boolValue is assigned nowhere else in this method, so
      ' it still holds False from its declaration.
      If dfi.TryGetValueForPropertyAssignment("ISORG", boolValue) Then
         ISORG = boolValue
      End If

   End Sub
#End Region

#Region "Base Overrides"
   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dataFormItem">A <see cref="DataFormItem" /> to populate this class with.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
   End Sub
#End Region

End Class
#End Region

#Region "Form Definition: ConstituentRelationshipMapExpressionViewForm"
''' <summary>
''' Entry point for loading the relationship map expression view form by record ID. It holds no
''' state of its own.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentRelationshipMapExpressionViewForm
   Private Sub New()
   End Sub

#Region "Data Form Retrieval Interface"
   Private Shared ReadOnly _specId As New Guid

   ''' <summary>
   '''  Retrieves the Data form Spec Id.
   ''' </summary>
   Public Shared ReadOnly Property SpecId() As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   '''  Creates a Data form Retrieval request.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentRelationshipMapExpressionViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="recordId">The record ID to load</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentRelationshipMapExpressionViewFormData
      ' Checked here only; callers of the request overload skip this check.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId

      Return LoadData(provider, request)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentRelationshipMapExpressionViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="request">The request object</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentRelationshipMapExpressionViewFormData
      Return DataFormServices.GetFormData(Of ConstituentRelationshipMapExpressionViewFormData)(provider, request)
   End Function

#End Region
End Class
#End Region

#Region "Form Data Definition: ConstituentRelationshipMapExpressionViewFormData"
''' <summary>
''' Holds the constituent name loaded from the relationship map expression form.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentRelationshipMapExpressionViewFormData
   Inherits ViewFormData

   Private _CONSTITUENTNAME As String

   ''' <summary>
   ''' Gets or sets the name of the constituent.
   ''' </summary>
   Public Property CONSTITUENTNAME() As String
      Get
         Return _CONSTITUENTNAME
      End Get
      Set(ByVal value As String)
         _CONSTITUENTNAME = value
      End Set
   End Property


   ''' <summary>
   '''  Initialize a new <see cref="ConstituentRelationshipMapExpressionViewFormData" />.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   '''  Initializes a new <see cref="ConstituentRelationshipMapExpressionViewFormData" /> from a <see cref="DataFormLoadReply"/>.
   ''' </summary>
   ''' <param name="reply">A <see cref="DataFormLoadReply" /> to initialize this class with.</param>
   Sub New(ByVal reply As DataFormLoadReply)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
         SetValues(reply.DataFormItem)
      End If
   End Sub

   ''' <summary>
   '''  Initialize a new <see cref="ConstituentRelationshipMapExpressionViewFormData" />.
   ''' </summary>
   ''' <param name="dataFormItemXml">dataFormItemXml used to initialize the base object.</param>
   Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
   End Sub

#Region "Base Overrides"
   ''' <summary>
   '''  Gets the software spec id for this form data.
   ''' </summary>
   Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
         Return ConstituentRelationshipMapExpressionViewForm.SpecId
      End Get
   End Property
#End Region

#Region "Shared Value Assignment Code"

   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dfi">A <see cref="DataFormItem" /> to populate this class with.</param>
   Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim value As Object = Nothing
      Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim stringValue As String = Nothing
      Dim dateValue As DateTime?

      stringValue = Nothing
      ' CONSTITUENTNAME stays Nothing on a new instance when the lookup returns False.
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
         CONSTITUENTNAME = stringValue
      End If

   End Sub
#End Region

#Region "Base Overrides"
   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dataFormItem">A <see cref="DataFormItem" /> to populate this class with.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
   End Sub
#End Region

End Class
#End Region

#Region "Form Definition: ConstituentSharedViewAsPageExpressionViewForm"
''' <summary>
''' Entry point for loading the shared "view as" page expression form by record ID. It holds no
''' state of its own.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSharedViewAsPageExpressionViewForm
   Private Sub New()
   End Sub

#Region "Data Form Retrieval Interface"
   Private Shared ReadOnly _specId As New Guid

   ''' <summary>
   '''  Retrieves the Data form Spec Id.
   ''' </summary>
   Public Shared ReadOnly Property SpecId() As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   '''  Creates a Data form Retrieval request.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentSharedViewAsPageExpressionViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="recordId">The record ID to load</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentSharedViewAsPageExpressionViewFormData
      ' Checked here only; callers of the request overload skip this check.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId

      Return LoadData(provider, request)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentSharedViewAsPageExpressionViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="request">The request object</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentSharedViewAsPageExpressionViewFormData
      Return DataFormServices.GetFormData(Of ConstituentSharedViewAsPageExpressionViewFormData)(provider, request)
   End Function

#End Region
End Class
#End Region

#Region "Form Data Definition: ConstituentSharedViewAsPageExpressionViewFormData"
''' <summary>
''' Holds one label per constituency. Each label is looked up on its own, so after loading any
''' subset of them may be Nothing.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSharedViewAsPageExpressionViewFormData
   Inherits ViewFormData

   Private _VIEWAS_PLANNEDGIVERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the planned giver constituency text.
   ''' </value>
   Public Property VIEWAS_PLANNEDGIVERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_PLANNEDGIVERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_PLANNEDGIVERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_BANKCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the bank constituency text.
   ''' </value>
   Public Property VIEWAS_BANKCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_BANKCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_BANKCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_RECOGNITIONCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the recognition constituency text.
   ''' </value>
   Public Property VIEWAS_RECOGNITIONCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_RECOGNITIONCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_RECOGNITIONCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_STUDENTALUMNUSCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the student alumnus constituency text.
   ''' </value>
   Public Property VIEWAS_STUDENTALUMNUSCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_STUDENTALUMNUSCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_STUDENTALUMNUSCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_MEMBERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the member constituency text.
   ''' </value>
   Public Property VIEWAS_MEMBERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_MEMBERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_MEMBERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_BOARDMEMBERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the board member constituency text.
   ''' </value>
   Public Property VIEWAS_BOARDMEMBERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_BOARDMEMBERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_BOARDMEMBERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_RELATIONCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the relation constituency text.
   ''' </value>
   Public Property VIEWAS_RELATIONCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_RELATIONCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_RELATIONCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_STAFFCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the staff constituency text.
   ''' </value>
   Public Property VIEWAS_STAFFCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_STAFFCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_STAFFCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_DONORCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the donor constituency text.
   ''' </value>
   Public Property VIEWAS_DONORCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_DONORCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_DONORCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_FUNDRAISERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the fund raiser constituency text.
   ''' </value>
   Public Property VIEWAS_FUNDRAISERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_FUNDRAISERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_FUNDRAISERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_PROSPECTCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the prospect constituency text.
   ''' </value>
   Public Property VIEWAS_PROSPECTCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_PROSPECTCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_PROSPECTCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_VOLUNTEERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the volunteer constituency text.
   ''' </value>
   Public Property VIEWAS_VOLUNTEERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_VOLUNTEERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_VOLUNTEERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_PATRONCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the patron constituency text.
   ''' </value>
   Public Property VIEWAS_PATRONCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_PATRONCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_PATRONCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_COMMUNITYMEMBERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the community member constituency text.
   ''' </value>
   Public Property VIEWAS_COMMUNITYMEMBERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_COMMUNITYMEMBERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_COMMUNITYMEMBERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_REGISTRANTCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the registrant constituency text.
   ''' </value>
   Public Property VIEWAS_REGISTRANTCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_REGISTRANTCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_REGISTRANTCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_VENDORCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the vendor constituency text.
   ''' </value>
   Public Property VIEWAS_VENDORCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_VENDORCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_VENDORCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_MATCHFINDERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the match finder constituency text.
   ''' </value>
   Public Property VIEWAS_MATCHFINDERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_MATCHFINDERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_MATCHFINDERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_COMMITTEECONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the committee constituency text.
   ''' </value>
   Public Property VIEWAS_COMMITTEECONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_COMMITTEECONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_COMMITTEECONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_GRANTORCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the grantor constituency text.
   ''' </value>
   Public Property VIEWAS_GRANTORCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_GRANTORCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_GRANTORCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_SPONSORCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the sponsor constituency text.
   ''' </value>
   Public Property VIEWAS_SPONSORCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_SPONSORCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_SPONSORCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_COMMITTEEMEMBERCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the committee member constituency text.
   ''' </value>
   Public Property VIEWAS_COMMITTEEMEMBERCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_COMMITTEEMEMBERCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_COMMITTEEMEMBERCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_FACULTYCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the faculty constituency text.
   ''' </value>
   Public Property VIEWAS_FACULTYCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_FACULTYCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_FACULTYCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_LOYALDONORCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the loyal donor constituency text.
   ''' </value>
   Public Property VIEWAS_LOYALDONORCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_LOYALDONORCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_LOYALDONORCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_MAJORDONORCONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the major donor constituency text.
   ''' </value>
   Public Property VIEWAS_MAJORDONORCONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_MAJORDONORCONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_MAJORDONORCONSTITUENCYTEXT = value
      End Set
   End Property

   Private _VIEWAS_ADVOCATECONSTITUENCYTEXT As String

   ''' <value>
   ''' Gets or sets the advocate constituency text.
   ''' </value>
   Public Property VIEWAS_ADVOCATECONSTITUENCYTEXT() As String
      Get
         Return _VIEWAS_ADVOCATECONSTITUENCYTEXT
      End Get
      Set(ByVal value As String)
         _VIEWAS_ADVOCATECONSTITUENCYTEXT = value
      End Set
   End Property


   ''' <summary>
   '''  Initialize a new <see cref="ConstituentSharedViewAsPageExpressionViewFormData" />.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   '''  Initializes a new <see cref="ConstituentSharedViewAsPageExpressionViewFormData" /> from a <see cref="DataFormLoadReply"/>.
   ''' </summary>
   ''' <param name="reply">A <see cref="DataFormLoadReply" /> to initialize this class with.</param>
   Sub New(ByVal reply As DataFormLoadReply)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
         SetValues(reply.DataFormItem)
      End If
   End Sub

   ''' <summary>
   '''  Initialize a new <see cref="ConstituentSharedViewAsPageExpressionViewFormData" />.
   ''' </summary>
   ''' <param name="dataFormItemXml">dataFormItemXml used to initialize the base object.</param>
   Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
   End Sub

#Region "Base Overrides"
   ''' <summary>
   '''  Gets the software spec id for this form data.
   ''' </summary>
   Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
         Return ConstituentSharedViewAsPageExpressionViewForm.SpecId
      End Get
   End Property
#End Region

#Region "Shared Value Assignment Code"

   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dfi">A <see cref="DataFormItem" /> to populate this class with.</param>
   Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim value As Object = Nothing
      Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim stringValue As String = Nothing
      Dim dateValue As DateTime?

      ' Each constituency follows the same reset, lookup and assign steps. Adding one needs a
      ' field, a property and a block here whose key matches the form's field ID.
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_PLANNEDGIVERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_PLANNEDGIVERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_BANKCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_BANKCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_RECOGNITIONCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_RECOGNITIONCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_STUDENTALUMNUSCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_STUDENTALUMNUSCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_MEMBERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_MEMBERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_BOARDMEMBERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_BOARDMEMBERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_RELATIONCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_RELATIONCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_STAFFCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_STAFFCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_DONORCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_DONORCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_FUNDRAISERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_FUNDRAISERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_PROSPECTCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_PROSPECTCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_VOLUNTEERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_VOLUNTEERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_PATRONCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_PATRONCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_COMMUNITYMEMBERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_COMMUNITYMEMBERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_REGISTRANTCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_REGISTRANTCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_VENDORCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_VENDORCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_MATCHFINDERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_MATCHFINDERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_COMMITTEECONSTITUENCYTEXT", stringValue) Then
         VIEWAS_COMMITTEECONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_GRANTORCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_GRANTORCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_SPONSORCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_SPONSORCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_COMMITTEEMEMBERCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_COMMITTEEMEMBERCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_FACULTYCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_FACULTYCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_LOYALDONORCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_LOYALDONORCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_MAJORDONORCONSTITUENCYTEXT", stringValue) Then
         VIEWAS_MAJORDONORCONSTITUENCYTEXT = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("VIEWAS_ADVOCATECONSTITUENCYTEXT", stringValue) Then
         VIEWAS_ADVOCATECONSTITUENCYTEXT = stringValue
      End If

   End Sub
#End Region

#Region "Base Overrides"
   ''' <summary>
   '''  Populates the form values using the specified <see cref="DataFormItem" />.
   ''' </summary>
   ''' <param name="dataFormItem">A <see cref="DataFormItem" /> to populate this class with.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
   End Sub
#End Region

End Class
#End Region

#Region "Form Definition: ConstituentSocialSecurityViewForm"
''' <summary>
''' Entry point for loading the social security view form by record ID. It holds no state of its
''' own.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSocialSecurityViewForm
   Private Sub New()
   End Sub

#Region "Data Form Retrieval Interface"
   Private Shared ReadOnly _specId As New Guid

   ''' <summary>
   '''  Retrieves the Data form Spec Id.
   ''' </summary>
   Public Shared ReadOnly Property SpecId() As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   '''  Creates a Data form Retrieval request.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentSocialSecurityViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="recordId">The record ID to load</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentSocialSecurityViewFormData
      ' Checked here only; callers of the request overload skip this check.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId

      Return LoadData(provider, request)
   End Function

   ''' <summary>
   '''  Performs the data form retrieval request and returns a ConstituentSocialSecurityViewFormData object.
   ''' </summary>
   ''' <param name="provider">The application context.</param>
   ''' <param name="request">The request object</param>
   Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentSocialSecurityViewFormData
      ' Both LoadData overloads for this form end in this call.
      Return DataFormServices.GetFormData(Of ConstituentSocialSecurityViewFormData)(provider, request)
   End Function

#End Region
End Class
#End Region

End Namespace
