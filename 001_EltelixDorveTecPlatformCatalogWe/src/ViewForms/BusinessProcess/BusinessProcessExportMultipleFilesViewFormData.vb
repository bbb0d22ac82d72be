' Holds the file count loaded for the business process multiple-file export view form as a
' nullable integer. SetValues reads the raw field value and picks a conversion by its runtime
' type. The reply constructor and SetValuesFromDataFormItem both call SetValues, and
' DataFormInstanceID returns BusinessProcessExportMultipleFilesViewForm.SpecId.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BusinessProcess

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessExportMultipleFilesViewFormData
    Inherits ViewFormData


#Region "Properties"
    
    Private _FILECOUNT As Global.System.Nullable(Of Integer)
    
    Public Property FILECOUNT() As Global.System.Nullable(Of Integer)
        Get
            Return Me._FILECOUNT
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me._FILECOUNT = value
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub New()
        MyBase.New
    End Sub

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
            Return BusinessProcessExportMultipleFilesViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' FILECOUNT is assigned only after four checks pass: the item has the field, the field value
    ''' is not Nothing, and its Value is neither Nothing nor DBNull.Value.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim propFILECOUNTValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propFILECOUNTValue_obj As Object = Nothing

        propFILECOUNTValue_obj = Nothing
        propFILECOUNTValue = Nothing
        If dfi.TryGetValue("FILECOUNT", propFILECOUNTValue) Then
            If (Not (propFILECOUNTValue) Is Nothing) Then
                propFILECOUNTValue_obj = propFILECOUNTValue.Value
                ' A field that is present but empty is skipped, so FILECOUNT stays Nothing on a
                ' fresh instance rather than becoming zero.
                If ((Not (propFILECOUNTValue_obj) Is Nothing)  _
                            AndAlso Not (propFILECOUNTValue_obj Is System.DBNull.Value)) Then
                    ' String values are parsed by DataListUtility.DataListStringValueToInt. Any
                    ' other value is converted with CType.
                    If (TypeOf (propFILECOUNTValue_obj) Is String) Then
                        Me.FILECOUNT = DataListUtility.DataListStringValueToInt(CType(propFILECOUNTValue_obj, String))
                    Else
                        ' Example: a boxed Integer 3 converts to FILECOUNT = 3 with HasValue True.
                        Me.FILECOUNT = CType(propFILECOUNTValue_obj, Global.System.Nullable(Of Integer))
                    End If
                End If
            End If
        End If
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region

End Class

End Namespace
