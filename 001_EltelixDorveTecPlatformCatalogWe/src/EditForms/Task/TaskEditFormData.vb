' Maps one task edit form between the DorveTec data form layer and typed fields: a spec XML string
' and an array of translation rows, each holding a key value and a description. Loading goes
' through SetValues, which reads named fields from a DataFormItem and has each nested
' TRANSLATIONS_DATAITEM fill itself from its own sub-item. Saving goes through ToDataFormItem,
' which builds a new DataFormItem holding only TASKSPECXML.
Option Strict Off
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Task
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class TaskEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Private _TASKSPECXML As String
        ''' <summary>
        ''' Stays Nothing unless a loaded item has a TRANSLATIONS value that is neither null nor
        ''' DBNull and has non-null Items; an empty Items collection gives a zero-length array.
        ''' </summary>
        Public TRANSLATIONS() As TRANSLATIONS_DATAITEM
        
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' The record id comes from the request; a null reply, or a reply without a DataFormItem,
        ''' leaves every field unset.
        ''' </summary>
        Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        
        Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub
        
        ''' <summary>
        ''' The parameterless base constructor runs implicitly, and the XML string goes to the
        ''' string overload of SetValuesFromDataFormItem, which this class does not override.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property TASKSPECXML() As String
            Get
                Return _TASKSPECXML
            End Get
            Set(value As String)
                _TASKSPECXML = value
            End Set
        End Property
        
        ''' <summary>
        ''' Taken from TaskEditForm.SpecId, so every instance reports the same id.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                DataFormInstanceID = TaskEditForm.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ToDataFormItem = BuildDataFormItemForSave()
        End Function
        
        ''' <summary>
        ''' A field is assigned only when its lookup succeeds, so fields missing from dfi keep their
        ''' current values. dfi must not be null: the constructors check this, but
        ''' SetValuesFromDataFormItem passes its argument straight through.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim tmpValue As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tmpStr As String = Nothing
            Dim tmpDte As Date?
            
            tmpStr = Nothing
            If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", tmpStr) Then
                Me.TASKSPECXML = tmpStr
            End If
            
            tmpValue = Nothing
            dffv = Nothing
            If dfi.TryGetValue("TRANSLATIONS", dffv) Then
                If dffv IsNot Nothing Then
                    tmpValue = dffv.Value
                    If (tmpValue IsNot Nothing) AndAlso (tmpValue IsNot System.DBNull.Value) Then
                        ' Items is resolved by late binding at run time, which Option Strict Off
                        ' allows on an Object.
                        tmpValue = tmpValue.Items
                        If (tmpValue IsNot Nothing) Then
                            Dim tmpList As New System.Collections.Generic.List(Of TRANSLATIONS_DATAITEM)
                            
                            ' Each element is converted to DataFormItem at run time, so an element
                            ' of another type throws InvalidCastException.
                            For Each dfiItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tmpValue
                                Dim tmpItem As New TRANSLATIONS_DATAITEM
                                tmpItem.SetValues(dfiItem)
                                tmpList.Add(tmpItem)
                            Next
                            
                            ' The new array replaces any earlier TRANSLATIONS array as a whole
                            ' rather than being merged with it.
                            tmpValue = tmpList.ToArray()
                            Me.TRANSLATIONS = tmpValue
                        End If
                    End If
                End If
            End If
        
        End Sub
        
        ''' <summary>
        ''' Only TASKSPECXML is written, and SetValueIfNotNull decides whether a Nothing value is
        ''' stored.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            
            Dim tmp As Object = Nothing
            
            tmp = Me.TASKSPECXML
            dfi.SetValueIfNotNull("TASKSPECXML", tmp)
            
            Return dfi
        End Function
        
        ''' <summary>
        ''' Unlike the constructors, this passes dataFormItem to SetValues without a null check.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' One translation row, filled from and built into its own DataFormItem.
        ''' </summary>
        Public NotInheritable Class TRANSLATIONS_DATAITEM
            
            Public Property KEYVALUE As String
            Public Property DESCRIPTION As String
            
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim tmpValue As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim tmpStr As String = Nothing
                Dim tmpDte As Date?
                
                tmpStr = Nothing
                If dfi.TryGetValueForPropertyAssignment("KEYVALUE", tmpStr) Then
                    Me.KEYVALUE = tmpStr
                End If
                
                tmpStr = Nothing
                If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tmpStr) Then
                    Me.DESCRIPTION = tmpStr
                End If
                
            End Sub
            
            ''' <summary>
            ''' Writes both row fields into a fresh item under the same SetValueIfNotNull rule as
            ''' the parent form.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                
                Dim tmp As Object = Nothing
                
                tmp = Me.KEYVALUE
                dfi.SetValueIfNotNull("KEYVALUE", tmp)
                
                tmp = Me.DESCRIPTION
                dfi.SetValueIfNotNull("DESCRIPTION", tmp)
                
                Return dfi
            End Function
            
        End Class
        
    End Class
End Namespace
