' Holds the field values of one code table view form record and fills them from a server
' DataFormItem. Every population path ends in SetValues, which looks up each field by its
' upper-case name and copies it only when the lookup succeeds. DataFormInstanceID ties an instance
' to the spec Guid held by CodeTableViewForm, so the data object and its form definition must
' share that identifier.
Option Explicit On
Option Infer Off
Option Strict On

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.CodeTable

    ''' <summary>
    ''' Represents the data values on the sample form that can be loaded to and posted from the server.  
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class CodeTableViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Builds the object from a load reply. When the reply or its DataFormItem is Nothing, no
        ''' lookup runs and every property stays Nothing instead of raising an error.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Passes the raw item XML to the string overload of SetValuesFromDataFormItem, which this
        ''' class does not define itself.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Reports the spec Guid of CodeTableViewForm rather than a value of its own, so changing
        ''' that form's SpecId also changes which form this data claims to belong to.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return CodeTableViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The value-type fields are Nullable so that Nothing can mean the item had no such field,
        ''' as distinct from a real Guid.Empty, False or date.
        ''' </summary>
        Public Property SYSTEMRECORDID As Nullable(Of Guid)
        Public Property DESCRIPTION As String
        Public Property AUTHOR As String
        Public Property DATEADDED As Nullable(Of DateTime)
        Public Property DATECHANGED As Nullable(Of DateTime)
        Public Property CATEGORY As String
        Public Property DBTABLENAME As String
        Public Property ISBUILTIN As Nullable(Of Boolean)
        Public Property ISSECURABLE As Nullable(Of Boolean)
        Public Property SITEFILTERINGENABLED As Nullable(Of Boolean)
        Public Property INSTALLEDPRODUCTLIST As String
        Public Property INSTALLED As Nullable(Of Boolean)
        Public Property NAME As String
        Public Property SPECUINAME As String
        Public Property UINAME As String

        ''' <summary>
        ''' Each field is copied only when TryGetValueForPropertyAssignment returns True. A second
        ''' call therefore merges rather than replaces: fields missing from the new item keep the
        ''' values from the earlier call.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim _breakOnLine As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim dateNullableVal As Nullable(Of DateTime)
            Dim boolVal As Boolean
            Dim guidVal As Guid
            Dim stringVal As String

            ' Each scratch variable is reset before its lookup, so every lookup starts from a
            ' known value.
            stringVal = Nothing
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", guidVal) Then
                Me.SYSTEMRECORDID = guidVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringVal) Then
                Me.DESCRIPTION = stringVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringVal) Then
                Me.AUTHOR = stringVal
            End If
            ' Both date fields go through the same Nullable(Of DateTime) variable, and each is
            ' assigned only when its own lookup succeeds.
            If dfi.TryGetValueForPropertyAssignment("DATEADDED", dateNullableVal) Then
                Me.DATEADDED = dateNullableVal
            End If
            If dfi.TryGetValueForPropertyAssignment("DATECHANGED", dateNullableVal) Then
                Me.DATECHANGED = dateNullableVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("CATEGORY", stringVal) Then
                Me.CATEGORY = stringVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("DBTABLENAME", stringVal) Then
                Me.DBTABLENAME = stringVal
            End If
            ' If the item holds ISBUILTIN as false, the lookup succeeds and ISBUILTIN becomes
            ' False. If the field is absent, ISBUILTIN stays Nothing.
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("ISBUILTIN", boolVal) Then
                Me.ISBUILTIN = boolVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("ISSECURABLE", boolVal) Then
                Me.ISSECURABLE = boolVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("SITEFILTERINGENABLED", boolVal) Then
                Me.SITEFILTERINGENABLED = boolVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", stringVal) Then
                Me.INSTALLEDPRODUCTLIST = stringVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("INSTALLED", boolVal) Then
                Me.INSTALLED = boolVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringVal) Then
                Me.NAME = stringVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPECUINAME", stringVal) Then
                Me.SPECUINAME = stringVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("UINAME", stringVal) Then
                Me.UINAME = stringVal
            End If
        End Sub

        ''' <summary>
        ''' Routes the base class's item-based population through the same SetValues used by the
        ''' reply constructor, so both paths apply identical field rules.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
