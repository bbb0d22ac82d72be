' Carries the single sort-method choice of a code table edit form and converts it to and from the
' DataFormItem exchanged with the web API. Loading goes through SetValues from the constructors or
' SetValuesFromDataFormItem, and ToDataFormItem builds the save item through
' BuildDataFormItemForSave.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CodeTable

  '''<Summary>
  ''' Generated class representing the data of the 'CodeTableSortMethodEditForm' DataForm
  ''' (the data can be used within client-side code)
  '''</Summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CodeTableSortMethodEditFormData

    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' The numbers are the values read and written under SORTMETHOD, so changing them changes how
    ''' existing data is interpreted.
    ''' </summary>
    Public Enum SORTMETHODVALUES
      Alpha = 0 ' 0 : Alpha
      UserDefined = 1 ' 1 : User-defined
    End Enum

    Public Property SORTMETHOD As CodeTableSortMethodEditFormData.SORTMETHODVALUES

    Public Sub New()
      MyBase.New(CType(Nothing, System.String))
    End Sub

    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As System.String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return CodeTableSortMethodEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim dfv As DataFormFieldValue = Nothing

      Dim value As Object = Nothing

      Dim bValue As System.Byte

      ' handle the property 'SORTMETHOD'

      bValue = 0 ' Cast 0 : Alpha
      ' The field is read as a Byte and widened to the Integer-backed enum, so a stored 1 becomes
      ' UserDefined; when the key is missing SORTMETHOD keeps its current value, which on a new
      ' instance is Alpha.
      If dfi.TryGetValueForPropertyAssignment("SORTMETHOD", bValue) Then
        Me.SORTMETHOD = bValue
      End If

    End Sub

    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      ' Setting the DATAFORMITEM property 'SORTMETHOD'

      Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

      Dim value As Object = Nothing

      ' The enum is a value type, so the boxed value is never Nothing and SORTMETHOD is always
      ' passed for saving, even when nothing was loaded.
      value = Me.SORTMETHOD
      dfi.SetValueIfNotNull("SORTMETHOD", value)

      Return dfi

    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

  End Class


End Namespace
