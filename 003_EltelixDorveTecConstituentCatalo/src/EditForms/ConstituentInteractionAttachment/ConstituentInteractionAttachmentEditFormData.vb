' Holds the form's single value, ATTACHFILE, and converts it to and from the library's
' DataFormItem. Loaded values enter through SetValues, either from the constructor or from
' SetValuesFromDataFormItem. Saving goes through ToDataFormItem, which builds a new item from the
' current property value. DataFormInstanceID ties every instance to the edit form's SpecId.
Namespace EditForms.ConstituentInteractionAttachment
<System.CodeDom.Compiler.GeneratedCode("SyneTro","2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionAttachmentEditFormData
            Inherits Eltelix.DorveTec.WebAPI.EditFormData
        
        ''' <summary>
        ''' Nullable, so Nothing (no value) stays distinct from False.
        ''' </summary>
        Private _ATTACHFILE As Boolean?

            Public Sub New()
            MyBase.New(Nothing)
        End Sub
        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item leaves ATTACHFILE as Nothing instead of failing.
            If Not dfi Is Nothing Then
                SetValues(dfi)
            End If
        End Sub
        
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property ATTACHFILE As Boolean?
            Get
                Return _ATTACHFILE
            End Get
            Set
                _ATTACHFILE = value
            End Set
        End Property
        
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid 
            Get
                Return ConstituentInteractionAttachmentEditForm.SpecId 
            End Get

        End Property


        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave
        End Function


        
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                        
Dim blankValue As Object = Nothing
Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            ' In VB, Nothing for a Boolean is False. The variable is copied to the property only
            ' when TryGetValueForPropertyAssignment returns True, so a missing field leaves
            ' ATTACHFILE unchanged.
            Dim fieldValue_ATTACHFILE As Boolean = Nothing
dataFormFieldValue = Nothing
If dfi.TryGetValueForPropertyAssignment("ATTACHFILE", fieldValue_ATTACHFILE) Then
    Me.ATTACHFILE = fieldValue_ATTACHFILE
End If

        End Sub


        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            
Dim possiblyNullValue As Object = Nothing

            ' A Boolean? holding Nothing boxes to Nothing, so an unset ATTACHFILE reaches
            ' SetValueIfNotNull as a null object.
            possiblyNullValue = Me.ATTACHFILE
dataFormItem.SetValueIfNotNull("ATTACHFILE", possiblyNullValue)

            Return dataFormItem
        End Function

        
        ''' <summary>
        ''' The override routes any item-based loading called through the base type into the same
        ''' SetValues logic.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
    End Class
End Namespace
