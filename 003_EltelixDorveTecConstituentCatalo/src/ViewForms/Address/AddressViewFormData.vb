' Holds six address fields of a view form and fills them from a DataFormItem: address text,
' country, start and end month-days, and the primary and do-not-mail flags. The constructors give
' an empty object, one filled from a load reply, or one built from XML text through the base
' class. The reply path and the SetValuesFromDataFormItem override both end in SetValues. A
' missing field leaves its property at the default, so the nullable flags stay Nothing rather than
' False. The form identity it reports comes from AddressViewForm.SpecId.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.Address
    
    '''<summary>
    '''  Represents the data structure for the form
    '''</summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class AddressViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData
        
        #Region "Properties"
        
        ''' <summary>
        ''' These fields keep their defaults until SetValues finds the matching reply field.
        ''' </summary>
        Private _ADDRESS As System.String
        Private _COUNTRY As System.String
        Private _STARTDATE As MonthDay
        Private _ENDDATE As MonthDay
        ''' <summary>
        ''' Nullable, so Nothing means the flag never arrived and is kept apart from an explicit
        ''' False.
        ''' </summary>
        Private _PRIMARY As System.Nullable(Of System.Boolean)
        Private _DONOTMAIL As System.Nullable(Of System.Boolean)
        
        '''<summary>
        '''  Form field 'ADDRESS'
        '''</summary>
        Public Property ADDRESS() As System.String
            Get
                Return Me._ADDRESS
            End Get
            Set
                Me._ADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'COUNTRY'
        '''</summary>
        Public Property COUNTRY() As System.String
            Get
                Return Me._COUNTRY
            End Get
            Set
                Me._COUNTRY = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'STARTDATE'
        '''</summary>
        Public Property STARTDATE() As MonthDay
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'ENDDATE'
        '''</summary>
        Public Property ENDDATE() As MonthDay
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'PRIMARY'
        '''</summary>
        Public Property [PRIMARY]() As System.Nullable(Of System.Boolean)
            Get
                Return Me._PRIMARY
            End Get
            Set
                Me._PRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''  Form field 'DONOTMAIL'
        '''</summary>
        Public Property DONOTMAIL() As System.Nullable(Of System.Boolean)
            Get
                Return Me._DONOTMAIL
            End Get
            Set
                Me._DONOTMAIL = value
            End Set
        End Property
        #End Region
        
        #Region "Methods"
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A reply that is Nothing, or has no DataFormItem, leaves every property at its default
        ''' without raising an error.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            If ((reply IsNot Nothing)  _
                        AndAlso (reply.DataFormItem IsNot Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Hands the XML text to the base class's string overload instead of calling SetValues
        ''' directly.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        ''' <summary>
        ''' Reports AddressViewForm.SpecId, which links this data class to that form's identity.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return AddressViewForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Each lookup writes its property only on success. Absent fields keep their current
        ''' values, so repeated calls merge into what is already there.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim t_value As Object = Nothing
            Dim t_boolValue As Boolean
            Dim t_field As DataFormFieldValue = Nothing
            Dim t_string As String = Nothing
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS", t_string) Then
                Me.ADDRESS = t_string
            End If
            t_string = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRY", t_string) Then
                Me.COUNTRY = t_string
            End If
            t_value = Nothing
            t_field = Nothing
            ' Text is parsed with DataListStringValueToMonthDay, any other object is cast to
            ' MonthDay, and Nothing or DBNull leaves STARTDATE untouched. ENDDATE below uses the
            ' same cases.
            If dfi.TryGetValue("STARTDATE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(t_value,String))
                        Else
                            Me.STARTDATE = CType(t_value,MonthDay)
                        End If
                    End If
                End If
            End If
            t_value = Nothing
            t_field = Nothing
            If dfi.TryGetValue("ENDDATE", t_field) Then
                If (t_field IsNot Nothing) Then
                    t_value = t_field.Value
                    If ((t_value IsNot Nothing)  _
                                AndAlso (t_value IsNot DBNull.Value)) Then
                        If (TypeOf t_value Is String) Then
                            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(t_value,String))
                        Else
                            Me.ENDDATE = CType(t_value,MonthDay)
                        End If
                    End If
                End If
            End If
            ' False is only a scratch value. PRIMARY and DONOTMAIL receive it only when the field
            ' exists, so absent flags remain Nothing.
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", t_boolValue) Then
                Me.PRIMARY = t_boolValue
            End If
            t_boolValue = False
            If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", t_boolValue) Then
                Me.DONOTMAIL = t_boolValue
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards base-class DataFormItem calls to SetValues, where all the mapping is done.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region
    End Class
End Namespace
