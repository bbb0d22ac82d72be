Option Explicit On
Option Strict On

Imports System.Linq

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ProspectConstituency
    
    ''' <summary>
    ''' Holds the DATEFROM and DATETO period of the prospect add form, loaded from and saved through
    ''' a DataFormItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ProspectConstituencyAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        ''' <summary>
        ''' Returns the BBCRM <see cref="DataForms.DataForm">DataForm</see> instance id associated with this form data.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ProspectConstituencyAddForm.SpecId
            End Get
        End Property
        
        Public Property DATEFROM() As Nullable(Of Date)
        
        Public Property DATETO() As Nullable(Of Date)
        
        
        ''' <summary>
        ''' Initializes a new empty <see cref="ProspectConstituencyAddFormData">ProspectConstituencyAddFormData</see> instance.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            ' A missing reply or reply item leaves both dates Nothing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Initializes a new <see cref="ProspectConstituencyAddFormData">ProspectConstituencyAddFormData</see> instance and sets the initial values
        ''' from the specified <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem">DataFormItem</see>.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            SetValues(dfi)
        End Sub
        
        ''' <summary>
        ''' Initializes a new <see cref="ProspectConstituencyAddFormData">ProspectConstituencyAddFormData</see> instance and sets the initial values
        ''' using the specified dataFormItem xml.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Nothing input returns early, so existing dates are kept.
            If dfi Is Nothing Then Return
            
            Dim Value As Object = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing
            
            ' One Nullable(Of DateTime) serves both reads. It matches the Date properties because
            ' Date is the VB name for DateTime.
            Dim DateTimeWithOffsetValue As Nullable(Of DateTime) = Nothing
            
            If dfi.TryGetValueForPropertyAssignment(NameOf(DATEFROM), DateTimeWithOffsetValue) Then
                DATEFROM = DateTimeWithOffsetValue
            End If
            
            ' DATETO is assigned only when the item holds it, so a failed read never copies
            ' DATEFROM's value into DATETO.
            If dfi.TryGetValueForPropertyAssignment(NameOf(DATETO), DateTimeWithOffsetValue) Then
                DATETO = DateTimeWithOffsetValue
            End If
            
        End Sub
        
        ''' <summary>
        ''' A date left as Nothing is omitted from the item. For example, a period with no DATETO
        ''' saves without that field.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            'start of value assignments
            Dim dfi As New DataFormItem()
            Dim Value As Object = Nothing
            
            Value = Me.DATEFROM
            dfi.SetValueIfNotNull(NameOf(DATEFROM), Value)
            
            Value = Me.DATETO
            dfi.SetValueIfNotNull(NameOf(DATETO), Value)
            
            'end of value assignments
            Return dfi
        End Function
        
        ''' <summary>
        ''' Builds a <see cref="DataFormItem" /> instance for use with the <see cref="Eltelix.DorveTec.WebAPI.DataFormService.DataFormSave(DorveTecWebServiceProvider, Guid, DataFormItem, Object)" /> method.
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function
        
        ''' <summary>
        ''' Sets the values for this form data object given the specified <see cref="DataFormItem" />.
        ''' </summary>
        ''' <param name="dataFormItem">A <see cref="DataFormItem" /> instance.</param>
        Public Overrides Sub SetValuesFromDataFormItem(byval dataFormItem as DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
    End Class
    
End Namespace
