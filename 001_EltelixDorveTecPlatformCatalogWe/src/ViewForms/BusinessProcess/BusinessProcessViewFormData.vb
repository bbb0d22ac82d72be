' Holds the business process view form's values: a system record ID, description, author, two
' nullable dates, record type name, security folder, installed product list and an installed flag.
' A DataFormLoadReply passed to the constructor, or a DataFormItem passed to
' SetValuesFromDataFormItem, goes to SetValues, which reads the fields one by one. Most fields use
' TryGetValueForPropertyAssignment and assign only when it returns True. RECORDTYPENAME is read as
' a raw field value and converted by hand. DataFormInstanceID returns
' BusinessProcessViewForm.SpecId, the spec ID that class uses to request this data.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BusinessProcess

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessViewFormData
    Inherits ViewFormData


#Region "Properties"
    
    ''' <summary>
    ''' Nullable, so Nothing means the SYSTEMRECORDID lookup did not succeed on any load into this
    ''' object.
    ''' </summary>
    Private _SYSTEMRECORDID As Global.System.Nullable(Of Guid)
    
    Public Property SYSTEMRECORDID() As Global.System.Nullable(Of Guid)
        Get
            Return Me._SYSTEMRECORDID
        End Get
        Set(value As Global.System.Nullable(Of Guid))
            Me._SYSTEMRECORDID = value
        End Set
    End Property
    
    Private _DESCRIPTION As String
    
    Public Property DESCRIPTION() As String
        Get
            Return Me._DESCRIPTION
        End Get
        Set(value As String)
            Me._DESCRIPTION = value
        End Set
    End Property
    
    Private _AUTHOR As String
    
    Public Property AUTHOR() As String
        Get
            Return Me._AUTHOR
        End Get
        Set(value As String)
            Me._AUTHOR = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both dates are nullable and are filled from nullable locals, so no widening happens between
    ''' the lookup and the property.
    ''' </summary>
    Private _DATEADDED As Global.System.Nullable(Of Date)
    
    Public Property DATEADDED() As Global.System.Nullable(Of Date)
        Get
            Return Me._DATEADDED
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me._DATEADDED = value
        End Set
    End Property
    
    Private _DATECHANGED As Global.System.Nullable(Of Date)
    
    Public Property DATECHANGED() As Global.System.Nullable(Of Date)
        Get
            Return Me._DATECHANGED
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me._DATECHANGED = value
        End Set
    End Property
    
    Private _RECORDTYPENAME As String
    
    Public Property RECORDTYPENAME() As String
        Get
            Return Me._RECORDTYPENAME
        End Get
        Set(value As String)
            Me._RECORDTYPENAME = value
        End Set
    End Property
    
    Private _SECURITYUIFOLDER As String
    
    Public Property SECURITYUIFOLDER() As String
        Get
            Return Me._SECURITYUIFOLDER
        End Get
        Set(value As String)
            Me._SECURITYUIFOLDER = value
        End Set
    End Property
    
    Private _INSTALLEDPRODUCTLIST As String
    
    Public Property INSTALLEDPRODUCTLIST() As String
        Get
            Return Me._INSTALLEDPRODUCTLIST
        End Get
        Set(value As String)
            Me._INSTALLEDPRODUCTLIST = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable, so a missing INSTALLED field reads Nothing rather than False.
    ''' </summary>
    Private _INSTALLED As Global.System.Nullable(Of Boolean)
    
    Public Property INSTALLED() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._INSTALLED
        End Get
        Set(value As Global.System.Nullable(Of Boolean))
            Me._INSTALLED = value
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' If the reply or its DataFormItem is Nothing, SetValues is skipped and all nine properties
    ''' stay Nothing.
    ''' </summary>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.New
        If ((reply IsNot Nothing)  _
                    AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>Creates a new form data object from data form item XML.</summary>
    ''' <param name="dataFormItemXml">The data form item XML string.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
        Get
            Return BusinessProcessViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each field is read on its own, so a field the item lacks skips only its own assignment and
    ''' the later fields still load. The string passed to each lookup, not the property name,
    ''' decides which field is read. A repeated load overwrites only the fields found in the new
    ''' item.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim propSYSTEMRECORDIDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propSYSTEMRECORDIDValue_obj As Object = Nothing
        Dim propDESCRIPTIONValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propDESCRIPTIONValue_obj As Object = Nothing
        Dim propAUTHORValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propAUTHORValue_obj As Object = Nothing
        Dim propDATEADDEDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propDATEADDEDValue_obj As Object = Nothing
        Dim propDATECHANGEDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propDATECHANGEDValue_obj As Object = Nothing
        Dim propRECORDTYPENAMEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propRECORDTYPENAMEValue_obj As Object = Nothing
        Dim propSECURITYUIFOLDERValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propSECURITYUIFOLDERValue_obj As Object = Nothing
        Dim propINSTALLEDPRODUCTLISTValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propINSTALLEDPRODUCTLISTValue_obj As Object = Nothing
        Dim propINSTALLEDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propINSTALLEDValue_obj As Object = Nothing
            ' A successful lookup widens the plain Guid local to Nullable(Of Guid), so
            ' SYSTEMRECORDID then always has a value.
            Dim localSYSTEMRECORDIDValue As Guid = Nothing

        localSYSTEMRECORDIDValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", localSYSTEMRECORDIDValue) Then
            Me.SYSTEMRECORDID = localSYSTEMRECORDIDValue
        End If

            Dim localDESCRIPTIONValue As String = Nothing

        localDESCRIPTIONValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", localDESCRIPTIONValue) Then
            Me.DESCRIPTION = localDESCRIPTIONValue
        End If

            Dim localAUTHORValue As String = Nothing

        localAUTHORValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("AUTHOR", localAUTHORValue) Then
            Me.AUTHOR = localAUTHORValue
        End If

            ' The local is already a Nullable(Of Date). When the lookup returns True, DATEADDED
            ' takes the local exactly as the lookup leaves it, with or without a value.
            Dim localDATEADDEDValue As Global.System.Nullable(Of Date) = Nothing

        If dfi.TryGetValueForPropertyAssignment("DATEADDED", localDATEADDEDValue) Then
            Me.DATEADDED = localDATEADDEDValue
        End If

            ' A VB local of a Nullable type starts as Nothing without an initializer, so
            ' DATECHANGED is handled the same way as DATEADDED.
            Dim localDATECHANGEDValue As Global.System.Nullable(Of Date)

        If dfi.TryGetValueForPropertyAssignment("DATECHANGED", localDATECHANGEDValue) Then
            Me.DATECHANGED = localDATECHANGEDValue
        End If

        ' RECORDTYPENAME skips the assignment helper. The item must report the field as present,
        ' the field value must not be Nothing, and its Value must be neither Nothing nor
        ' DBNull.Value before anything is assigned.
        propRECORDTYPENAMEValue_obj = Nothing
        propRECORDTYPENAMEValue = Nothing
        If dfi.TryGetValue("RECORDTYPENAME", propRECORDTYPENAMEValue) Then
            If (Not (propRECORDTYPENAMEValue) Is Nothing) Then
                propRECORDTYPENAMEValue_obj = propRECORDTYPENAMEValue.Value
                ' A stored DBNull or Nothing leaves RECORDTYPENAME unchanged, which is Nothing on
                ' a new instance.
                If ((Not (propRECORDTYPENAMEValue_obj) Is Nothing)  _
                            AndAlso Not (propRECORDTYPENAMEValue_obj Is System.DBNull.Value)) Then
                    ' Both branches convert with CType to String: a String passes through
                    ' unchanged, and any other type follows VB's conversion rules. Example: a
                    ' boxed Integer 12 becomes "12".
                    If (TypeOf (propRECORDTYPENAMEValue_obj) Is String) Then
                        Me.RECORDTYPENAME = CType(propRECORDTYPENAMEValue_obj, String)
                    Else
                        Me.RECORDTYPENAME = CType(propRECORDTYPENAMEValue_obj, String)
                    End If
                End If
            End If
        End If
            Dim localSECURITYUIFOLDERValue As String = Nothing

        localSECURITYUIFOLDERValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", localSECURITYUIFOLDERValue) Then
            Me.SECURITYUIFOLDER = localSECURITYUIFOLDERValue
        End If

            Dim localINSTALLEDPRODUCTLISTValue As String = Nothing

        localINSTALLEDPRODUCTLISTValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", localINSTALLEDPRODUCTLISTValue) Then
            Me.INSTALLEDPRODUCTLIST = localINSTALLEDPRODUCTLISTValue
        End If

            ' Nothing sets a Boolean local to False, but only a successful lookup writes it to
            ' INSTALLED. An item without INSTALLED therefore leaves the property Nothing rather
            ' than False.
            Dim localINSTALLEDValue As Boolean = Nothing

        localINSTALLEDValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("INSTALLED", localINSTALLEDValue) Then
            Me.INSTALLED = localINSTALLEDValue
        End If

    End Sub

    ''' <summary>
    ''' Shares SetValues with the reply constructor, so both load paths apply the same per-field
    ''' rules.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region

End Class

End Namespace
