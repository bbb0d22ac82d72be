' Holds the field values of one load of the interactions-page expression view form as typed,
' nullable properties, and fills them from a DataFormItem. Two of the three constructors fill the
' instance. The reply constructor calls SetValues when both reply and reply.DataFormItem are
' present. The XML constructor passes the string to the base class's String overload of
' SetValuesFromDataFormItem. SetValues looks up each field by its upper-case name and assigns the
' matching property only when the lookup succeeds, so Nothing means the field was not supplied,
' not False or zero. AGE alone is read from the raw field value and converted here.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
''' <summary>
''' Sealed data class tied to InteractionsPageExpressionViewForm through DataFormInstanceID. It
''' overrides two ViewFormData members: the form ID, and filling from a parsed DataFormItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionsPageExpressionViewFormData
    Inherits ViewFormData

    ''' <summary>
    ''' Stays Nothing until SetValues finds a NAME field in the item; nothing here trims or checks
    ''' the string.
    ''' </summary>
    Private _NAME As String
    Public Property NAME As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            ' Plain setter with no validation or change notification, so any value, Nothing
            ' included, is stored as given; every property below works the same way.
            _NAME = value
        End Set
    End Property
        
    ''' <summary>
    ''' Each Boolean flag is Nullable so three states survive loading: True, False, and Nothing when
    ''' the item had no such field. Callers should test with GetValueOrDefault or compare with True,
    ''' because reading .Value on Nothing throws InvalidOperationException.
    ''' </summary>
    Private _ISINACTIVE As System.Nullable(Of Boolean)
    Public Property ISINACTIVE As System.Nullable(Of Boolean)
        Get
            Return _ISINACTIVE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISINACTIVE = value
        End Set
    End Property
        
    Private _DECEASED As System.Nullable(Of Boolean)
    Public Property DECEASED As System.Nullable(Of Boolean)
        Get
            Return _DECEASED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _DECEASED = value
        End Set
    End Property
        
    Private _ISORG As System.Nullable(Of Boolean)
    Public Property ISORG As System.Nullable(Of Boolean)
        Get
            Return _ISORG
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISORG = value
        End Set
    End Property
        
    Private _ISSELF As System.Nullable(Of Boolean)
    Public Property ISSELF As System.Nullable(Of Boolean)
        Get
            Return _ISSELF
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISSELF = value
        End Set
    End Property
        
    Private _ISPROSPECT As System.Nullable(Of Boolean)
    Public Property ISPROSPECT As System.Nullable(Of Boolean)
        Get
            Return _ISPROSPECT
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISPROSPECT = value
        End Set
    End Property
        
    Private _ISFORMERPROSPECT As System.Nullable(Of Boolean)
    Public Property ISFORMERPROSPECT As System.Nullable(Of Boolean)
        Get
            Return _ISFORMERPROSPECT
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFORMERPROSPECT = value
        End Set
    End Property
        
    Private _ISFUNDRAISER As System.Nullable(Of Boolean)
    Public Property ISFUNDRAISER As System.Nullable(Of Boolean)
        Get
            Return _ISFUNDRAISER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFUNDRAISER = value
        End Set
    End Property
        
    Private _ISFORMERFUNDRAISER As System.Nullable(Of Boolean)
    Public Property ISFORMERFUNDRAISER As System.Nullable(Of Boolean)
        Get
            Return _ISFORMERFUNDRAISER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFORMERFUNDRAISER = value
        End Set
    End Property
        
    Private _ISVOLUNTEER As System.Nullable(Of Boolean)
    Public Property ISVOLUNTEER As System.Nullable(Of Boolean)
        Get
            Return _ISVOLUNTEER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISVOLUNTEER = value
        End Set
    End Property
        
    Private _ISFORMERVOLUNTEER As System.Nullable(Of Boolean)
    Public Property ISFORMERVOLUNTEER As System.Nullable(Of Boolean)
        Get
            Return _ISFORMERVOLUNTEER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFORMERVOLUNTEER = value
        End Set
    End Property
        
    Private _ISCOMMUNITYMEMBER As System.Nullable(Of Boolean)
    Public Property ISCOMMUNITYMEMBER As System.Nullable(Of Boolean)
        Get
            Return _ISCOMMUNITYMEMBER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISCOMMUNITYMEMBER = value
        End Set
    End Property
        
    Private _ISREGISTRANT As System.Nullable(Of Boolean)
    Public Property ISREGISTRANT As System.Nullable(Of Boolean)
        Get
            Return _ISREGISTRANT
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISREGISTRANT = value
        End Set
    End Property
        
    Private _ISVENDOR As System.Nullable(Of Boolean)
    Public Property ISVENDOR As System.Nullable(Of Boolean)
        Get
            Return _ISVENDOR
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISVENDOR = value
        End Set
    End Property
        
    ''' <summary>
    ''' The Guid identifiers, this one and CONSTITUENTID, are also Nullable; Nothing means the field
    ''' was absent from the item.
    ''' </summary>
    Private _APPUSERID As System.Nullable(Of Guid)
    Public Property APPUSERID As System.Nullable(Of Guid)
        Get
            Return _APPUSERID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            _APPUSERID = value
        End Set
    End Property
        
    Private _ATTRIBUTEDEFINED As System.Nullable(Of Boolean)
    Public Property ATTRIBUTEDEFINED As System.Nullable(Of Boolean)
        Get
            Return _ATTRIBUTEDEFINED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ATTRIBUTEDEFINED = value
        End Set
    End Property
        
    Private _SMARTFIELDDEFINED As System.Nullable(Of Boolean)
    Public Property SMARTFIELDDEFINED As System.Nullable(Of Boolean)
        Get
            Return _SMARTFIELDDEFINED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _SMARTFIELDDEFINED = value
        End Set
    End Property
        
    Private _UPDATEPENDING As System.Nullable(Of Boolean)
    Public Property UPDATEPENDING As System.Nullable(Of Boolean)
        Get
            Return _UPDATEPENDING
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _UPDATEPENDING = value
        End Set
    End Property
        
    Private _CONSTITUENTID As System.Nullable(Of Guid)
    Public Property CONSTITUENTID As System.Nullable(Of Guid)
        Get
            Return _CONSTITUENTID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            _CONSTITUENTID = value
        End Set
    End Property
        
    Private _HASSPOUSE As System.Nullable(Of Boolean)
    Public Property HASSPOUSE As System.Nullable(Of Boolean)
        Get
            Return _HASSPOUSE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _HASSPOUSE = value
        End Set
    End Property
        
    ''' <summary>
    ''' The only Integer property, and the only one here filled from the raw field value, so
    ''' SetValues must handle both a string and a boxed number.
    ''' </summary>
    Private _AGE As System.Nullable(Of Integer)
    Public Property AGE As System.Nullable(Of Integer)
        Get
            Return _AGE
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _AGE = value
        End Set
    End Property
        
    Private _ISALUMNUS As System.Nullable(Of Boolean)
    Public Property ISALUMNUS As System.Nullable(Of Boolean)
        Get
            Return _ISALUMNUS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISALUMNUS = value
        End Set
    End Property
        
    Private _ISSTUDENT As System.Nullable(Of Boolean)
    Public Property ISSTUDENT As System.Nullable(Of Boolean)
        Get
            Return _ISSTUDENT
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISSTUDENT = value
        End Set
    End Property
        
    Private _ISFORMERSTUDENT As System.Nullable(Of Boolean)
    Public Property ISFORMERSTUDENT As System.Nullable(Of Boolean)
        Get
            Return _ISFORMERSTUDENT
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFORMERSTUDENT = value
        End Set
    End Property
        
    Private _VALIDSEARCHCRITERIASTRICT As System.Nullable(Of Boolean)
    Public Property VALIDSEARCHCRITERIASTRICT As System.Nullable(Of Boolean)
        Get
            Return _VALIDSEARCHCRITERIASTRICT
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _VALIDSEARCHCRITERIASTRICT = value
        End Set
    End Property
        
    Private _VALIDSEARCHCRITERIARELAXED As System.Nullable(Of Boolean)
    Public Property VALIDSEARCHCRITERIARELAXED As System.Nullable(Of Boolean)
        Get
            Return _VALIDSEARCHCRITERIARELAXED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _VALIDSEARCHCRITERIARELAXED = value
        End Set
    End Property
        
    Private _HASCOMMUNITYDATA As System.Nullable(Of Boolean)
    Public Property HASCOMMUNITYDATA As System.Nullable(Of Boolean)
        Get
            Return _HASCOMMUNITYDATA
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _HASCOMMUNITYDATA = value
        End Set
    End Property
        
    Private _ISGROUP As System.Nullable(Of Boolean)
    Public Property ISGROUP As System.Nullable(Of Boolean)
        Get
            Return _ISGROUP
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISGROUP = value
        End Set
    End Property
        
    Private _ISHOUSEHOLD As System.Nullable(Of Boolean)
    Public Property ISHOUSEHOLD As System.Nullable(Of Boolean)
        Get
            Return _ISHOUSEHOLD
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISHOUSEHOLD = value
        End Set
    End Property
        
    Private _ISGROUPMEMBER As System.Nullable(Of Boolean)
    Public Property ISGROUPMEMBER As System.Nullable(Of Boolean)
        Get
            Return _ISGROUPMEMBER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISGROUPMEMBER = value
        End Set
    End Property
        
    Private _HASSTEWARDSHIPPLAN As System.Nullable(Of Boolean)
    Public Property HASSTEWARDSHIPPLAN As System.Nullable(Of Boolean)
        Get
            Return _HASSTEWARDSHIPPLAN
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _HASSTEWARDSHIPPLAN = value
        End Set
    End Property
        
    Private _ISPLANNEDGIVER As System.Nullable(Of Boolean)
    Public Property ISPLANNEDGIVER As System.Nullable(Of Boolean)
        Get
            Return _ISPLANNEDGIVER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISPLANNEDGIVER = value
        End Set
    End Property
        
    Private _ISBANK As System.Nullable(Of Boolean)
    Public Property ISBANK As System.Nullable(Of Boolean)
        Get
            Return _ISBANK
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISBANK = value
        End Set
    End Property
        
    Private _ISCOMMITTEE As System.Nullable(Of Boolean)
    Public Property ISCOMMITTEE As System.Nullable(Of Boolean)
        Get
            Return _ISCOMMITTEE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISCOMMITTEE = value
        End Set
    End Property
        
    Private _ISGRANTOR As System.Nullable(Of Boolean)
    Public Property ISGRANTOR As System.Nullable(Of Boolean)
        Get
            Return _ISGRANTOR
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISGRANTOR = value
        End Set
    End Property
        
    Private _ISSPONSOR As System.Nullable(Of Boolean)
    Public Property ISSPONSOR As System.Nullable(Of Boolean)
        Get
            Return _ISSPONSOR
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISSPONSOR = value
        End Set
    End Property
        
    Private _ISCOMMITTEEMEMBER As System.Nullable(Of Boolean)
    Public Property ISCOMMITTEEMEMBER As System.Nullable(Of Boolean)
        Get
            Return _ISCOMMITTEEMEMBER
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISCOMMITTEEMEMBER = value
        End Set
    End Property
        
    ''' <summary>
    ''' The only Byte-typed field, so its range is 0 to 255; SetValues reads it through its own
    ''' byteArg.
    ''' </summary>
    Private _SPONSORTYPECODE As System.Nullable(Of Byte)
    Public Property SPONSORTYPECODE As System.Nullable(Of Byte)
        Get
            Return _SPONSORTYPECODE
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            _SPONSORTYPECODE = value
        End Set
    End Property
        
    Private _ISFACULTY As System.Nullable(Of Boolean)
    Public Property ISFACULTY As System.Nullable(Of Boolean)
        Get
            Return _ISFACULTY
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFACULTY = value
        End Set
    End Property
        
    Private _ISFORMERSPONSOR As System.Nullable(Of Boolean)
    Public Property ISFORMERSPONSOR As System.Nullable(Of Boolean)
        Get
            Return _ISFORMERSPONSOR
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISFORMERSPONSOR = value
        End Set
    End Property
        
    Private _HASRECEIVEDFUNDS As System.Nullable(Of Boolean)
    Public Property HASRECEIVEDFUNDS As System.Nullable(Of Boolean)
        Get
            Return _HASRECEIVEDFUNDS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _HASRECEIVEDFUNDS = value
        End Set
    End Property
        
    ''' <summary>
    ''' Leaves every property Nothing until SetValues or SetValuesFromDataFormItem fills it.
    ''' </summary>
    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Creates a new instance using the values from a data form load reply.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
        MyBase.new()

        ' A missing reply, or a reply without a DataFormItem, is not an error. The instance simply
        ' comes back with every property Nothing, as from the parameterless constructor.
        If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            ' Calls the Friend SetValues directly. The Overrides entry point
            ' SetValuesFromDataFormItem forwards to the same routine, so both give the same
            ' result.
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new instance using the values from a data form item xml string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.new()
        ' The String overload lives on the base class; this class overrides only the DataFormItem
        ' overload, which forwards to SetValues.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the ID of the data form class that this form data represents.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' Returns the spec ID exposed by InteractionsPageExpressionViewForm, so this data
            ' class and that form class share one identifier.
            Return InteractionsPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Copies each field of dfi into the matching property, one lookup per field by its exact
    ''' upper-case name. dfi must not be Nothing, or the first call on it throws
    ''' NullReferenceException. A property is written only when its lookup succeeds. Calling this
    ''' again on a filled instance therefore keeps earlier values for any field the new item lacks:
    ''' an item holding only NAME changes NAME and nothing else.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As DataForms.DataFormItem)
        ' dim arguments used in property setting below.
        Dim obj As Object = Nothing
        ' obj and dffv serve only the AGE block, which needs the raw DataFormFieldValue rather
        ' than a typed lookup.
        Dim dffv As DataForms.DataFormFieldValue = Nothing
        Dim strArg As String = Nothing
        ' One typed variable per kind of value is reused for every field of that kind; its type
        ' decides what type TryGetValueForPropertyAssignment converts the field to.
        Dim boolArg As Boolean
        Dim byteArg As Byte
        Dim guidArg As Guid


            ' Each variable is reset before its lookup, so every field starts from the same
            ' default rather than whatever the previous field left in the shared variable.
            strArg = Nothing

            ' Assign only on success; a missing field leaves the property as it was.
            If dfi.TryGetValueForPropertyAssignment("NAME", strArg) Then
                Me.NAME = strArg
            End If          

            ' The same reset, lookup and conditional assignment repeat for every Boolean field
            ' below. The Boolean widens into a Nullable that holds True or False, never Nothing.
            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", boolArg) Then
                Me.ISINACTIVE = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("DECEASED", boolArg) Then
                Me.DECEASED = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISORG", boolArg) Then
                Me.ISORG = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISSELF", boolArg) Then
                Me.ISSELF = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", boolArg) Then
                Me.ISPROSPECT = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", boolArg) Then
                Me.ISFORMERPROSPECT = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", boolArg) Then
                Me.ISFUNDRAISER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", boolArg) Then
                Me.ISFORMERFUNDRAISER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", boolArg) Then
                Me.ISVOLUNTEER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", boolArg) Then
                Me.ISFORMERVOLUNTEER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", boolArg) Then
                Me.ISCOMMUNITYMEMBER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", boolArg) Then
                Me.ISREGISTRANT = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISVENDOR", boolArg) Then
                Me.ISVENDOR = boolArg
            End If          

            ' Guid fields follow the same pattern, with guidArg reset before each lookup.
            guidArg = Guid.Empty

            If dfi.TryGetValueForPropertyAssignment("APPUSERID", guidArg) Then
                Me.APPUSERID = guidArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", boolArg) Then
                Me.ATTRIBUTEDEFINED = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", boolArg) Then
                Me.SMARTFIELDDEFINED = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", boolArg) Then
                Me.UPDATEPENDING = boolArg
            End If          

            guidArg = Guid.Empty

            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidArg) Then
                Me.CONSTITUENTID = guidArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", boolArg) Then
                Me.HASSPOUSE = boolArg
            End If          

            ' AGE takes another path: TryGetValue fetches the raw DataFormFieldValue and the code
            ' converts it here, so both holders are cleared first.
            obj = Nothing
            dffv = Nothing

            If dfi.TryGetValue("AGE", dffv) Then
                ' Guards against a Nothing entry coming back from a successful lookup; like a
                ' missing field, it leaves AGE unchanged.
                If (Not (dffv) Is Nothing) Then
                    obj = dffv.Value

                    ' Nothing and DBNull.Value both mean no age, so AGE keeps its prior value,
                    ' which is Nothing on a fresh instance.
                    If (Not (obj) Is Nothing) AndAlso (Not (obj) Is DBNull.Value) Then
                        If (TypeOf obj Is String) Then
                            ' A string value such as "42" goes through
                            ' DataListUtility.DataListStringValueToInt, and its result is
                            ' assigned.
                            Me.AGE = DataListUtility.DataListStringValueToInt(DirectCast(obj, System.String))
                        Else
                            ' Any other value is unboxed straight into Nullable(Of Integer). A
                            ' boxed Integer 42 gives AGE = 42. A boxed value of another type, such
                            ' as Long or Decimal, throws InvalidCastException, which ends
                            ' SetValues and leaves ISALUMNUS and every later field unset.
                            Me.AGE = DirectCast(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            ' From here the remaining flags return to the typed Boolean pattern.
            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", boolArg) Then
                Me.ISALUMNUS = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", boolArg) Then
                Me.ISSTUDENT = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", boolArg) Then
                Me.ISFORMERSTUDENT = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", boolArg) Then
                Me.VALIDSEARCHCRITERIASTRICT = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", boolArg) Then
                Me.VALIDSEARCHCRITERIARELAXED = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", boolArg) Then
                Me.HASCOMMUNITYDATA = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISGROUP", boolArg) Then
                Me.ISGROUP = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolArg) Then
                Me.ISHOUSEHOLD = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", boolArg) Then
                Me.ISGROUPMEMBER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", boolArg) Then
                Me.HASSTEWARDSHIPPLAN = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", boolArg) Then
                Me.ISPLANNEDGIVER = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISBANK", boolArg) Then
                Me.ISBANK = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", boolArg) Then
                Me.ISCOMMITTEE = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", boolArg) Then
                Me.ISGRANTOR = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", boolArg) Then
                Me.ISSPONSOR = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", boolArg) Then
                Me.ISCOMMITTEEMEMBER = boolArg
            End If          

            ' The Byte field uses byteArg, reset to 0 first in the same way.
            byteArg = 0

            If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", byteArg) Then
                Me.SPONSORTYPECODE = byteArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFACULTY", boolArg) Then
                Me.ISFACULTY = boolArg
            End If          

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", boolArg) Then
                Me.ISFORMERSPONSOR = boolArg
            End If          

            boolArg = False

            ' Last lookup. No step checks that any field was found, so an item with none of these
            ' names leaves the instance unchanged.
            If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", boolArg) Then
                Me.HASRECEIVEDFUNDS = boolArg
            End If          
    
    End Sub

    ''' <summary>
    ''' Overrides the ViewFormData entry point for a parsed DataFormItem and forwards it to
    ''' SetValues, so the reply constructor and this entry point share one copy routine.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
End Class
End Namespace
