#If Not DISABLE_WEBJS_BBMETAL Then

Option Strict On
Option Explicit On
Option Compare Binary
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace EditForms.ReportSnapshot

    ''' <summary>
    ''' Generated data form class.
    ''' </summary>
    ''' <remarks>
    ''' This class contains the following members:
    ''' </remarks>
    ''' <list type="bullet">
    ''' <item><description><see cref="DESCRIPTION">Public data form field: DESCRIPTION</see></description></item>
    ''' <item><description><see cref="NAME">Public data form field: NAME</see></description></item>
    ''' </list>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ReportSnapshotEditFormData
        Inherits EditFormData
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Create a new data form instance.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Create a new data form instance and populate it with the supplied <see cref="DataFormItem"/>.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Create a new data form instance and populate it with the supplied <c>DataFormItem</c> xml.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' The value of the <c>NAME</c> field.  
        ''' </summary>
        Public Property NAME() As String

        ''' <summary>
        ''' The value of the <c>DESCRIPTION</c> field.  
        ''' </summary>
        Public Property DESCRIPTION() As String

        ''' <summary>
        ''' Returns the data form instance id, which is the same as <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportSnapshot.ReportSnapshotEditForm.SpecId"></see>
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ReportSnapshotEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim __Value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim propVal As System.String = Nothing

            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", propVal) Then
                Me.NAME = CType(propVal, System.String)
            End If
            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", propVal) Then
                Me.DESCRIPTION = CType(propVal, System.String)
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfiOut As New DataFormItem()
            Dim __Value As Object = Nothing
            __Value = Me.NAME
            dfiOut.SetValueIfNotNull("NAME", __Value)
            __Value = Me.DESCRIPTION
            dfiOut.SetValueIfNotNull("DESCRIPTION", __Value)
            Return dfiOut
        End Function

        ''' <summary>
        ''' Populate the data form instance with values from the supplied <c>DataFormItem</c> xml.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
#End If
