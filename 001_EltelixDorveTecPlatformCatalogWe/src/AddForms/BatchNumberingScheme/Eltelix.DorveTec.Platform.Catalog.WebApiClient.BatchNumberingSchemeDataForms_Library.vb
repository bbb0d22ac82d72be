' Maps a batch numbering scheme add form between typed properties and the DataFormItem field bag
' exchanged with the DorveTec web API. Data comes in through the constructors or
' SetValuesFromDataFormItem, and every one of those paths ends in SetValues, which copies each
' named field onto its property. Data goes out through ToDataFormItem, which builds a fresh
' DataFormItem from the current properties. Both directions use the same upper-case field names,
' so if a key is renamed on one side only, that field is no longer read or written. Property
' initializers supply the values that are kept when a field is absent.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.BatchNumberingScheme

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchNumberingSchemeAddForm2Data
    Inherits AddFormData

    ''' <summary>
    ''' Returns the DataForm Spec ID this FormData expects to process.
    ''' </summary>
    ''' <remarks>DataForm spec ID is Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2</remarks>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return BatchNumberingSchemeAddForm2.SpecId
      End Get
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Properties are copied only when the reply and its DataFormItem both exist; otherwise every
    ''' property keeps its initializer.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
      MyBase.New()

      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      MyBase.New()

      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The XML string goes to the base class overload, which by its comment calls the DataFormItem
    ''' override below, so this path also ends in SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()

      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Each call returns a new item built from the current property values, so property changes
    ''' made afterwards need another call to be included.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' A field is copied only when TryGetValueForPropertyAssignment reports success, so a field
    ''' missing from the item leaves its property unchanged; for example, an item without
    ''' LABELPLACECODE leaves it at _2. A Nothing item returns at once and changes nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      If dfi Is Nothing Then Exit Sub

      Dim val As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim stringData As String = Nothing

      stringData = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", stringData) Then
        Me.NAME = stringData
      End If

      ' Enum fields are read as Byte and then cast, and the cast does not check the number against
      ' the declared members: a NUMBERFORMATCODE of 3 becomes NUMBERFORMATCODEVALUES._000, but 9
      ' would be stored as an unnamed value 9.
      Dim enumValue As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("NUMBERINGSCHEMECODE", enumValue) Then
        Me.NUMBERINGSCHEMECODE = CType(enumValue, NUMBERINGSCHEMECODEVALUES)
      End If

      val = Nothing
      dffv = Nothing
      ' ACTUALSEQUENCE is read from the raw field value instead. Nothing or DBNull leaves the
      ' default of 1, a string goes through DataListStringValueToInt, and any other value is cast
      ' straight to Integer?.
      If dfi.TryGetValue("ACTUALSEQUENCE", dffv) Then
        If dffv IsNot Nothing Then
          val = dffv.Value
          If val IsNot Nothing AndAlso Not Object.ReferenceEquals(val, DBNull.Value) Then
            If TypeOf val Is String Then
              Me.ACTUALSEQUENCE = DorveTec.DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.ACTUALSEQUENCE = CType(val, Integer?)
            End If
          End If
        End If
      End If

      Dim enumValue0 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("SEQUENCEPLACECODE", enumValue0) Then
        Me.SEQUENCEPLACECODE = CType(enumValue0, SEQUENCEPLACECODEVALUES)
      End If

      ' Separator codes have no enum, so any byte that is read is stored unchanged in the Byte?
      ' property.
      Dim byteValue As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("SEQUENCESEPARATORCODE", byteValue) Then
        Me.SEQUENCESEPARATORCODE = byteValue
      End If

      Dim enumValue1 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("NUMBERFORMATCODE", enumValue1) Then
        Me.NUMBERFORMATCODE = CType(enumValue1, NUMBERFORMATCODEVALUES)
      End If

      Dim booleanValue As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("INCLUDELABEL", booleanValue) Then
        Me.INCLUDELABEL = booleanValue
      End If

      stringData = Nothing
      If dfi.TryGetValueForPropertyAssignment("USERDEFINEDLABEL", stringData) Then
        Me.USERDEFINEDLABEL = stringData
      End If

      Dim enumValue2 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("LABELPLACECODE", enumValue2) Then
        Me.LABELPLACECODE = CType(enumValue2, LABELPLACECODEVALUES)
      End If

      Dim byteValue0 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("LABELSEPARATORCODE", byteValue0) Then
        Me.LABELSEPARATORCODE = byteValue0
      End If

      Dim booleanValue0 As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("INCLUDEDATEFORMAT", booleanValue0) Then
        Me.INCLUDEDATEFORMAT = booleanValue0
      End If

      Dim byteValue1 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("DATEFORMATCODE", byteValue1) Then
        Me.DATEFORMATCODE = byteValue1
      End If

      Dim enumValue3 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("DATEFORMATPLACECODE", enumValue3) Then
        Me.DATEFORMATPLACECODE = CType(enumValue3, DATEFORMATPLACECODEVALUES)
      End If

      Dim byteValue2 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("DATESEPARATORCODE", byteValue2) Then
        Me.DATESEPARATORCODE = byteValue2
      End If

      Dim enumValue4 As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNUMBERCODE", enumValue4) Then
        Me.EXCEPTIONBATCHNUMBERCODE = CType(enumValue4, EXCEPTIONBATCHNUMBERCODEVALUES)
      End If

      Dim booleanValue1 As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("INCLUDEEXCEPTIONPREFIX", booleanValue1) Then
        Me.INCLUDEEXCEPTIONPREFIX = booleanValue1
      End If

      stringData = Nothing
      If dfi.TryGetValueForPropertyAssignment("EXCEPTIONPREFIX", stringData) Then
        Me.EXCEPTIONPREFIX = stringData
      End If

    End Sub

    ''' <summary>
    ''' Each property is boxed into val and passed to SetValueIfNotNull. A Nullable with no value
    ''' boxes to Nothing, so unset strings or a cleared ACTUALSEQUENCE are left out. Enum properties
    ''' are non-nullable, so they are always written.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()

      Dim val As Object = Nothing

      val = Me.NAME
      dfi.SetValueIfNotNull("NAME", val)

      val = Me.NUMBERINGSCHEMECODE
      dfi.SetValueIfNotNull("NUMBERINGSCHEMECODE", val)

      val = Me.ACTUALSEQUENCE
      dfi.SetValueIfNotNull("ACTUALSEQUENCE", val)

      val = Me.SEQUENCEPLACECODE
      dfi.SetValueIfNotNull("SEQUENCEPLACECODE", val)

      val = Me.SEQUENCESEPARATORCODE
      dfi.SetValueIfNotNull("SEQUENCESEPARATORCODE", val)

      val = Me.NUMBERFORMATCODE
      dfi.SetValueIfNotNull("NUMBERFORMATCODE", val)

      val = Me.INCLUDELABEL
      dfi.SetValueIfNotNull("INCLUDELABEL", val)

      val = Me.USERDEFINEDLABEL
      dfi.SetValueIfNotNull("USERDEFINEDLABEL", val)

      val = Me.LABELPLACECODE
      dfi.SetValueIfNotNull("LABELPLACECODE", val)

      val = Me.LABELSEPARATORCODE
      dfi.SetValueIfNotNull("LABELSEPARATORCODE", val)

      val = Me.INCLUDEDATEFORMAT
      dfi.SetValueIfNotNull("INCLUDEDATEFORMAT", val)

      val = Me.DATEFORMATCODE
      dfi.SetValueIfNotNull("DATEFORMATCODE", val)

      val = Me.DATEFORMATPLACECODE
      dfi.SetValueIfNotNull("DATEFORMATPLACECODE", val)

      val = Me.DATESEPARATORCODE
      dfi.SetValueIfNotNull("DATESEPARATORCODE", val)

      val = Me.EXCEPTIONBATCHNUMBERCODE
      dfi.SetValueIfNotNull("EXCEPTIONBATCHNUMBERCODE", val)

      val = Me.INCLUDEEXCEPTIONPREFIX
      dfi.SetValueIfNotNull("INCLUDEEXCEPTIONPREFIX", val)

      val = Me.EXCEPTIONPREFIX
      dfi.SetValueIfNotNull("EXCEPTIONPREFIX", val)

      Return dfi
    End Function

    ''' <summary>
    ''' If you only need to take a subset of fields from the DataFormItem for your custom logic, you can override this method to get just the properties you need.
    ''' It is called from FormData.SetValuesFromDataFormItem(ByVal dataFormItemXml As String).
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Members are named after their own numbers, so _1 has the value 1, and SetValues maps a byte
    ''' it reads straight onto these values.
    ''' </summary>
    Public Enum DATEFORMATPLACECODEVALUES
      _1 = 1
      _2 = 2
      _3 = 3
    End Enum

    Public Enum EXCEPTIONBATCHNUMBERCODEVALUES
      Use_The_Next_Available_Batch_Number = 0
      Use_The_Original_Batch_Number_And_Append_An_Exception_Sequence = 1
    End Enum

    Public Enum LABELPLACECODEVALUES
      _1 = 1
      _2 = 2
      _3 = 3
    End Enum

    ''' <summary>
    ''' Undefined is 0, and each later member's value equals its number of zeros, so _0000 is 4.
    ''' </summary>
    Public Enum NUMBERFORMATCODEVALUES
      Undefined = 0
      _0 = 1
      _00 = 2
      _000 = 3
      _0000 = 4
      _00000 = 5
      _000000 = 6
      _0000000 = 7
    End Enum

    Public Enum NUMBERINGSCHEMECODEVALUES
      AutoGenerated = 0
      Manual = 1
    End Enum

    Public Enum SEQUENCEPLACECODEVALUES
      _1 = 1
      _2 = 2
      _3 = 3
    End Enum

    Public Property NAME() As String

    ''' <summary>
    ''' These initializers give the values a new form starts with, and the values kept for any field
    ''' the loaded item lacks.
    ''' </summary>
    Public Property NUMBERINGSCHEMECODE() As NUMBERINGSCHEMECODEVALUES = NUMBERINGSCHEMECODEVALUES.AutoGenerated

    Public Property ACTUALSEQUENCE() As Integer? = 1

    Public Property SEQUENCEPLACECODE() As SEQUENCEPLACECODEVALUES = SEQUENCEPLACECODEVALUES._1

    Public Property SEQUENCESEPARATORCODE() As Byte? = 0

    Public Property NUMBERFORMATCODE() As NUMBERFORMATCODEVALUES = NUMBERFORMATCODEVALUES.Undefined

    Public Property INCLUDELABEL() As Boolean? = False

    Public Property USERDEFINEDLABEL() As String

    Public Property LABELPLACECODE() As LABELPLACECODEVALUES = LABELPLACECODEVALUES._2

    Public Property LABELSEPARATORCODE() As Byte? = 0

    Public Property INCLUDEDATEFORMAT() As Boolean? = False

    Public Property DATEFORMATCODE() As Byte? = 1

    Public Property DATEFORMATPLACECODE() As DATEFORMATPLACECODEVALUES = DATEFORMATPLACECODEVALUES._3

    Public Property DATESEPARATORCODE() As Byte? = 0

    Public Property EXCEPTIONBATCHNUMBERCODE() As EXCEPTIONBATCHNUMBERCODEVALUES = EXCEPTIONBATCHNUMBERCODEVALUES.Use_The_Next_Available_Batch_Number

    Public Property INCLUDEEXCEPTIONPREFIX() As Boolean? = False

    Public Property EXCEPTIONPREFIX() As String

  End Class

End Namespace
