#Region "summary"

'    INACTIVE comment
'    
'    Summary of user interface changes
'        Form at a Glance
'            Provides means to record the date a constituent record is made inactive and the reason.
'            This page displays if the constituent has been made inactive

'        This form is converted.

#End Region

#Region "imports"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Constituent

''' <summary>
''' <para><c>Summary information.</c></para>
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInactiveDetailViewFormData
   Inherits ViewFormData

#Region "fields"
    ''' <summary>
    ''' Both strings start as Nothing and change only when SetValues assigns them.
    ''' </summary>
    Private _CONSTITUENTINACTIVITYREASON As System.String
    Private _DETAILS As System.String
#End Region

#Region "properties"
   ''' <summary>
   ''' <para>The constituent inactivity reason.</para>
   ''' </summary>

    Public Property CONSTITUENTINACTIVITYREASON As System.String
        Get
            Return _CONSTITUENTINACTIVITYREASON
        End Get
        Set(ByVal value As System.String)
            _CONSTITUENTINACTIVITYREASON = value
        End Set
    End Property

    ''' <summary>
    ''' <para>The constituent inactive detail information.</para>
    ''' </summary>

    Public Property DETAILS As System.String
        Get
            Return _DETAILS
        End Get
        Set(ByVal value As System.String)
            _DETAILS = value
        End Set
    End Property
#End Region

#Region "constructors"
   ''' <summary>
   ''' <para>The data class default constructor.</para>
   ''' </summary>
    Public Sub New()

        ' call default constructor
        MyBase.New()

    End Sub

   ''' <summary>
   ''' <para>Constructor that initializes this data class' values from a DataFormLoadReply.</para>
   ''' </summary>
   ''' <param name="reply">The reply used to initialize this data class</param>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply )

        ' call default constructor
        MyClass.New()

        ' set values from reply
        If (reply IsNot Nothing) Then
            ' A missing reply or reply item is not an error. The reason and details stay Nothing.
            If (reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End If

    End Sub

   ''' <summary>
   ''' <para>Constructor that initializes this data class' values from a DataFormItemXml string.</para>
   ''' </summary>
   ''' <param name="dataFormItemXml">The python string to initialize this data class</param>
   Public Sub New(ByVal dataFormItemXml As String)

      ' call default constructor
      MyClass.New()

      ' set values from reply
      Me.SetValuesFromDataFormItem(dataFormItemXml)

   End Sub


#End Region

#Region "subs"

   ''' <summary>
   ''' <para>This view form's public guid identifier.</para>
   ''' </summary>
   '''<remarks>Useful if you need to create a DataFormReference object for this view form.</remarks>
   Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
         ' The id is taken from ConstituentInactiveDetailViewForm.SpecId, so this class and its
         ' loader share one value.
         Return ConstituentInactiveDetailViewForm.SpecId
      End Get
   End Property

   ''' <summary>
   ''' Assigns only and never clears. Reloading an object keeps an earlier reason or detail that the
   ''' new item does not supply.
   ''' </summary>
   Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)

      Dim value As Object = Nothing
      Dim fieldValue As DataFormFieldValue = Nothing

      Dim tempCONSTITUENTINACTIVITYREASONValue As System.String = Nothing
      Dim tempDETAILSValue As System.String = Nothing

      Dim tempStringValue As System.String = Nothing

      'Set values in data class' public properties

      tempStringValue = Nothing
      ' The reason and details are looked up independently, so either one can be set while the
      ' other stays Nothing.
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASON", tempCONSTITUENTINACTIVITYREASONValue)) Then
         Me.CONSTITUENTINACTIVITYREASON = tempCONSTITUENTINACTIVITYREASONValue
      End If

      tempStringValue = Nothing
      If (dfi.TryGetValueForPropertyAssignment("DETAILS", tempDETAILSValue)) Then
         Me.DETAILS = tempDETAILSValue
      End If

   End Sub

   ''' <summary>
   ''' <para>Sets the values in the data class' from the specified data form item.</para>
   ''' </summary>
   ''' <param name="dataFormItem">The data form item to load from.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      ' Shares SetValues with the reply constructor, so both ways of filling the object behave
      ' alike.
      Me.SetValues(dataFormItem)
   End Sub

#End Region

End Class
End Namespace
