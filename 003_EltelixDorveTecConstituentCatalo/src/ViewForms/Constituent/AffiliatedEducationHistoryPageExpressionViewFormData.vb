' Holds the field values of one loaded AffiliatedEducationHistoryPageExpressionViewForm data form
' as nullable properties filled from a DataFormItem. Every load path runs through SetValues. The
' reply constructor calls it directly, and the overridden SetValuesFromDataFormItem forwards to
' it, so the mapping from field names to properties lives in one place. DataFormInstanceID ties
' each instance to the spec ID of the matching view form class. A property stays Nothing until a
' lookup for its field succeeds, which keeps an unfilled value apart from False, Guid.Empty or
' zero.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
'''<summary>
''' Represents field values loaded from the AffiliatedEducationHistoryPageExpressionViewForm data form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AffiliatedEducationHistoryPageExpressionViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    ''' <summary>
    ''' Leaves every property Nothing; callers can fill the object later through
    ''' SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal reply As DataFormLoadReply)
        MyBase.New
        ' Returns early when either the reply or its item is Nothing, giving an object whose
        ' properties are all Nothing instead of raising an error.
        If (reply Is Nothing)  _
                    OrElse (reply.DataFormItem Is Nothing) Then
            Return
        End If
        SetValues(reply.DataFormItem)
    End Sub
    
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New
        ' Hands the XML string to the inherited string overload of SetValuesFromDataFormItem,
        ' because the override below takes a DataFormItem and does not replace that overload.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    
    '''<summary>
    '''The related data form.
    '''</summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' Returns the spec ID held by the form class, so this data type and its load request
            ' share one form identity.
            Return Constituent.AffiliatedEducationHistoryPageExpressionViewForm.SpecId
        End Get
    End Property
    
    '''<summary>
    '''Sets properties from values on the data form item.
    '''</summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim propertyValue2 As Boolean
        
        Dim propertyValue3 As Byte
        
        Dim propertyValue As DataFormFieldValue = Nothing
        Dim propertyValue1 As Object = Nothing
        Dim propertyString As String = Nothing
        Dim propertyGuid As Guid = Nothing
        Dim propertyDateTime As Global.System.DateTime? = Nothing
        ' Each field follows one pattern: the property is assigned only when the lookup returns
        ' True. A field whose lookup fails keeps what the property already held, which is Nothing
        ' on a new instance or the earlier value when SetValues runs again on the same object.
        If dfi.TryGetValueForPropertyAssignment("NAME", propertyString) Then
            Me.NAME = propertyString
        End If
        ' Resets the shared Boolean scratch variable before the lookup so each call starts from
        ' False rather than the previous field's result; the same reset comes before every Boolean
        ' field below.
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISORG", propertyValue2) Then
            ' Assigning the Boolean to the Nullable(Of Boolean) property wraps it, so a successful
            ' read of False leaves a property that has a value equal to False, unlike an unread
            ' field, which stays Nothing.
            Me.ISORG = propertyValue2
        End If
        ' Clears the string scratch variable, which still holds the NAME result from the lookup
        ' above.
        propertyString = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALUMNUSSTATUSTEXT", propertyString) Then
            Me.ALUMNUSSTATUSTEXT = propertyString
        End If
        propertyValue2 = False
        ' For example, if the ISORG lookup returns True and the ISPROSPECT lookup returns False,
        ' then on a new instance ISORG is set to the read value and ISPROSPECT remains Nothing.
        If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", propertyValue2) Then
            Me.ISPROSPECT = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", propertyValue2) Then
            Me.ISFORMERPROSPECT = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", propertyValue2) Then
            Me.ISFUNDRAISER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", propertyValue2) Then
            Me.ISFORMERFUNDRAISER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", propertyValue2) Then
            Me.ISVOLUNTEER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", propertyValue2) Then
            Me.ISFORMERVOLUNTEER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", propertyValue2) Then
            Me.ISREGISTRANT = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISVENDOR", propertyValue2) Then
            Me.ISVENDOR = propertyValue2
        End If
        ' Guid.Empty is the same starting value as the Nothing in the declaration, since Nothing
        ' for a Guid is its empty value; the reset matters here because the scratch variable is
        ' reused for EDUCATIONALHISTORYID.
        propertyGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("APPUSERID", propertyGuid) Then
            Me.APPUSERID = propertyGuid
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", propertyValue2) Then
            Me.ATTRIBUTEDEFINED = propertyValue2
        End If
        propertyGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORYID", propertyGuid) Then
            Me.EDUCATIONALHISTORYID = propertyGuid
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", propertyValue2) Then
            Me.ISCOMMUNITYMEMBER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", propertyValue2) Then
            Me.HASCOMMUNITYDATA = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", propertyValue2) Then
            Me.ISGROUPMEMBER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", propertyValue2) Then
            Me.ISPLANNEDGIVER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", propertyValue2) Then
            Me.HASSTEWARDSHIPPLAN = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISBANK", propertyValue2) Then
            Me.ISBANK = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", propertyValue2) Then
            Me.ISCOMMITTEE = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", propertyValue2) Then
            Me.ISGRANTOR = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", propertyValue2) Then
            Me.ISCOMMITTEEMEMBER = propertyValue2
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", propertyValue2) Then
            Me.ISSPONSOR = propertyValue2
        End If
        ' SPONSORTYPECODE is the only Byte field, so it has its own scratch variable reset to 0; a
        ' successful read of 0 still sets the property to 0 rather than Nothing.
        propertyValue3 = 0
        If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", propertyValue3) Then
            Me.SPONSORTYPECODE = propertyValue3
        End If
        propertyValue2 = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", propertyValue2) Then
            Me.ISFORMERSPONSOR = propertyValue2
        End If
        propertyValue2 = False
        ' Each lookup stands alone, so a failed lookup on an earlier field does not stop this last
        ' field from being read and assigned.
        If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", propertyValue2) Then
            Me.HASRECEIVEDFUNDS = propertyValue2
        End If
    End Sub
    
    '''<summary>
    '''Sets properties from values on the data form item.
    '''</summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' Forwards to SetValues so that outside loading by DataFormItem and the reply constructor
        ' apply the same mapping.
        Me.SetValues(dataFormItem)
    End Sub
    
    ''' <summary>
    ''' Each property below matches one field name passed to TryGetValueForPropertyAssignment in
    ''' SetValues; adding a field means adding both the property and its lookup block, or the value
    ''' is never filled.
    ''' </summary>
    Public Property NAME() As String
    
    Public Property ISORG() As Global.System.Nullable(Of Boolean)
    
    Public Property ALUMNUSSTATUSTEXT() As String
    
    Public Property ISPROSPECT() As Global.System.Nullable(Of Boolean)
    
    Public Property ISFORMERPROSPECT() As Global.System.Nullable(Of Boolean)
    
    Public Property ISFUNDRAISER() As Global.System.Nullable(Of Boolean)
    
    Public Property ISFORMERFUNDRAISER() As Global.System.Nullable(Of Boolean)
    
    Public Property ISVOLUNTEER() As Global.System.Nullable(Of Boolean)
    
    Public Property ISFORMERVOLUNTEER() As Global.System.Nullable(Of Boolean)
    
    Public Property ISREGISTRANT() As Global.System.Nullable(Of Boolean)
    
    Public Property ISVENDOR() As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' APPUSERID and EDUCATIONALHISTORYID are the two Guid fields and share one scratch variable in
    ''' SetValues.
    ''' </summary>
    Public Property APPUSERID() As Global.System.Nullable(Of Guid)
    
    Public Property ATTRIBUTEDEFINED() As Global.System.Nullable(Of Boolean)
    
    Public Property EDUCATIONALHISTORYID() As Global.System.Nullable(Of Guid)
    
    Public Property ISCOMMUNITYMEMBER() As Global.System.Nullable(Of Boolean)
    
    Public Property HASCOMMUNITYDATA() As Global.System.Nullable(Of Boolean)
    
    Public Property ISGROUPMEMBER() As Global.System.Nullable(Of Boolean)
    
    Public Property ISPLANNEDGIVER() As Global.System.Nullable(Of Boolean)
    
    Public Property HASSTEWARDSHIPPLAN() As Global.System.Nullable(Of Boolean)
    
    Public Property ISBANK() As Global.System.Nullable(Of Boolean)
    
    Public Property ISCOMMITTEE() As Global.System.Nullable(Of Boolean)
    
    Public Property ISGRANTOR() As Global.System.Nullable(Of Boolean)
    
    Public Property ISCOMMITTEEMEMBER() As Global.System.Nullable(Of Boolean)
    
    Public Property ISSPONSOR() As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Nullable(Of Byte) limits the code to the range 0 through 255; SetValues assigns the value as
    ''' read, with no further check.
    ''' </summary>
    Public Property SPONSORTYPECODE() As Global.System.Nullable(Of Byte)
    
    Public Property ISFORMERSPONSOR() As Global.System.Nullable(Of Boolean)
    
    Public Property HASRECEIVEDFUNDS() As Global.System.Nullable(Of Boolean)
    
End Class
End Namespace
