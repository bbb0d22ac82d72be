' Holds the field values of two export add forms as plain properties and copies them to and from
' the platform's DataFormItem name/value container. Each data class fills itself through
' SetValues, which is reached from its constructors or from SetValuesFromDataFormItem.
' ToDataFormItem goes through BuildDataFormItemForSave to produce the item that gets saved. The
' static BusinessProcessExportMultipleFilesAddForm class carries its form's fixed spec Guid, which
' the matching data class reports as DataFormInstanceID, and it wraps DataFormServices to build a
' load request and fetch a filled data object. Field keys are the upper-case property names as
' string literals, so renaming a property also means changing its key strings in both SetValues
' and BuildDataFormItemForSave.
Option Strict On
Option Explicit On
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.BusinessProcess
	'''<Summary>
	''' This AddForm is used for exporting Group Files
	'''</Summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BusinessProcessExportGroupFilesAddForm2Data
			Inherits AddFormData

			#Region "Private Fields"
        ''' <summary>
        ''' Backing fields start as Nothing, so a property whose key is absent from the loaded item
        ''' reads as Nothing until it is set.
        ''' </summary>
        Private _OUTPUTPATH As String
        Private _COLUMNNAME As String
        Private _GROUPS As String
        ''' <summary>
        ''' Nullable, so "no status" (Nothing) stays distinct from Guid.Empty; see SetValues for how
        ''' a loaded Guid.Empty still gives HasValue True.
        ''' </summary>
        Private _BUSINESSPROCESSSTATUSID As Nullable(Of Guid)
        Private _TABLEKEY As String
        Private _COLUMNSTOSUPPRESS As String
        ''' <summary>
        ''' The field initializer runs as part of every constructor, before SetValues, so a loaded
        ''' item without a usable EXPORTFORMAT leaves this at "csv".
        ''' </summary>
        Private _EXPORTFORMAT As String = "csv"
			#End Region

			#Region "Constructors"
        ''' <summary>
        ''' Leaves every field at its initial value: Nothing everywhere except EXPORTFORMAT, which
        ''' is "csv".
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Used when the data comes from a load reply; a reply or reply item that is Nothing leaves
        ''' the defaults in place instead of throwing.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New
            If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If

        End Sub

        ''' <summary>
        ''' SetValues returns early on Nothing, so passing Nothing gives the same state as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' The String argument binds to the base class's SetValuesFromDataFormItem overload,
        ''' because the override in this class takes a DataFormItem rather than a String.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

			#End Region

			#Region "Public Properties"
	
        '''<Summary>
        ''' Path or Network Location You Want to Save the Export File To
        '''</Summary>
        Public Property OUTPUTPATH() As String
            Get
                Return Me._OUTPUTPATH
            End Get
            Set(ByVal value As String)
                Me._OUTPUTPATH = value
            End Set
        End Property

        '''<Summary>
        ''' Column Name Containing the File Name
        '''</Summary>
        Public Property COLUMNNAME() As String
            Get
                Return Me._COLUMNNAME
            End Get
            Set(ByVal value As String)
                Me._COLUMNNAME = value
            End Set
        End Property

        '''<Summary>
        ''' Groups (Calculated)
        '''</Summary>
        Public Property GROUPS() As String
            Get
                Return Me._GROUPS
            End Get
            Set(ByVal value As String)
                Me._GROUPS = value
            End Set
        End Property

        '''<Summary>
        ''' Business Process Status ID (Calculated)
        '''</Summary>
        Public Property BUSINESSPROCESSSTATUSID() As Nullable(Of Guid)
            Get
                Return Me._BUSINESSPROCESSSTATUSID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                Me._BUSINESSPROCESSSTATUSID = value
            End Set
        End Property

        '''<Summary>
        ''' Name of the TableKey Value
        '''</Summary>
        Public Property TABLEKEY() As String
            Get
                Return Me._TABLEKEY
            End Get
            Set(ByVal value As String)
                Me._TABLEKEY = value
            End Set
        End Property

        '''<Summary>
        ''' List the Columns You Don't Want in the Export File Separated by Commas (,) or Semicolons(;)
        '''</Summary>
        Public Property COLUMNSTOSUPPRESS() As String
            Get
                Return Me._COLUMNSTOSUPPRESS
            End Get
            Set(ByVal value As String)
                Me._COLUMNSTOSUPPRESS = value
            End Set
        End Property

        '''<Summary>
        ''' Export File Format
        '''</Summary>
        Public Property EXPORTFORMAT() As String
            Get
                Return Me._EXPORTFORMAT
            End Get
            Set(ByVal value As String)
                Me._EXPORTFORMAT = value
            End Set
        End Property


        '''<Summary>
        '''Gets a Guid identifying the DataForm that defines
        '''this type of Data.
        '''</Summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Identifies the form definition this data belongs to, using the Guid from
				' BusinessProcessExportGroupFilesAddForm2.SpecId.
				Return BusinessProcessExportGroupFilesAddForm2.SpecId 
			End Get
		End Property

			#End Region

			#Region "Public Methods"


        '''<Summary>
        '''Build a DataFormItem from this object.
        '''</Summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            ' A new DataFormItem is built on each call, so the result reflects the property values
            ' at the moment of the call.
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Copies recognised keys from dfi onto the properties; a property is assigned only when
        ''' its lookup succeeds, so absent keys keep the current value instead of clearing it.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If

            Dim fieldValue As DataFormFieldValue = Nothing
            ' All locals are reset before each key so that every lookup begins from a cleared
            ' state rather than from the previous key's value.
            Dim val As Object = Nothing
            Dim strValue As String = Nothing
            ' Dim As Guid = Nothing yields Guid.Empty, the default of the value type.
            Dim uidValue As Guid = Nothing

            val = Nothing
            fieldValue = Nothing
            strValue = Nothing

            strValue = Nothing
            ' strValue is set back to Nothing before each lookup so one key's text is never the
            ' starting value for the next key.
            If dfi.TryGetValueForPropertyAssignment("OUTPUTPATH", strValue) Then
                Me.OUTPUTPATH = strValue
            End If

            val = Nothing
            fieldValue = Nothing
            ' COLUMNNAME is read from the raw field value; Nothing and DBNull.Value are skipped,
            ' which leaves the property unchanged, and any other value goes through the same
            ' CType-to-String conversion in both branches.
            If dfi.TryGetValue("COLUMNNAME", fieldValue) Then
                If (fieldValue IsNot Nothing) Then
                    val = fieldValue.Value
                    If (val IsNot Nothing) AndAlso (val IsNot DBNull.Value) Then
                        If TypeOf val Is String Then
                            Me.COLUMNNAME = CType(val, String)
                        Else
                            Me.COLUMNNAME = CType(val, String)
                        End If
                    End If
                End If
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPS", strValue) Then
                Me.GROUPS = strValue
            End If

            uidValue = Guid.Empty
            ' A successful lookup wraps the Guid into the Nullable, so even Guid.Empty gives
            ' HasValue True; only a failed lookup leaves the property as it was.
            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSSTATUSID", uidValue) Then
                Me.BUSINESSPROCESSSTATUSID = uidValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TABLEKEY", strValue) Then
                Me.TABLEKEY = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COLUMNSTOSUPPRESS", strValue) Then
                Me.COLUMNSTOSUPPRESS = strValue
            End If

            val = Nothing
            fieldValue = Nothing
            ' Read the same way as COLUMNNAME, so a missing or DBNull value keeps the "csv"
            ' default instead of overwriting it with Nothing.
            If dfi.TryGetValue("EXPORTFORMAT", fieldValue) Then
                If (fieldValue IsNot Nothing) Then
                    val = fieldValue.Value
                    If (val IsNot Nothing) AndAlso (val IsNot DBNull.Value) Then
                        If TypeOf val Is String Then
                            Me.EXPORTFORMAT = CType(val, String)
                        Else
                            Me.EXPORTFORMAT = CType(val, String)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Writes OUTPUTPATH, COLUMNNAME, GROUPS and EXPORTFORMAT, in that order;
        ''' BUSINESSPROCESSSTATUSID, TABLEKEY and COLUMNSTOSUPPRESS are read by SetValues but are
        ''' not written into this item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim retVal As DataFormItem = New DataFormItem
            Dim val As Object = Nothing

            val = Nothing
            ' Each property is first assigned to the Object variable val, so every key goes
            ' through the same Object-typed SetValueIfNotNull call.
            val = Me.OUTPUTPATH
            retVal.SetValueIfNotNull("OUTPUTPATH", val)

            val = Nothing
            val = Me.COLUMNNAME
            retVal.SetValueIfNotNull("COLUMNNAME", val)

            val = Nothing
            val = Me.GROUPS
            retVal.SetValueIfNotNull("GROUPS", val)

            val = Nothing
            ' This still holds "csv" unless it was changed, because the default comes from the
            ' field initializer.
            val = Me.EXPORTFORMAT
            retVal.SetValueIfNotNull("EXPORTFORMAT", val)

            Return retVal
        End Function

        ''' <summary>
        ''' Lets base-class code that holds a DataFormItem reach this class's key-to-property
        ''' mapping.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

			#End Region

	End Class

    ''' <summary>
    ''' Static entry point for the multiple-files export form; it holds the form's spec Guid and
    ''' loads the form's data through DataFormServices.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessExportMultipleFilesAddForm

        ''' <summary>
        ''' The private constructor prevents instantiation, so the class is used only through its
        ''' shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Fixed identifier of the form definition;
        ''' BusinessProcessExportMultipleFilesAddFormData.DataFormInstanceID returns it, so the two
        ''' classes stay matched through this one value.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("72fecf2a-fd32-4e05-9887-cbd5372890cc")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Builds a load request bound to this form's spec Guid for the given provider.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Dim retVal As DataFormLoadRequest = DataFormServices.CreateDataFormLoadRequest(provider, _specId)
            Return retVal
        End Function

        ''' <summary>
        ''' Convenience overload: it creates the default request and passes it to the two-argument
        ''' LoadData, so both paths share one fetch.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BusinessProcessExportMultipleFilesAddFormData
            Dim loadRequest As DataFormLoadRequest = BusinessProcessExportMultipleFilesAddForm.CreateLoadRequest(provider)
            Return BusinessProcessExportMultipleFilesAddForm.LoadData(provider, loadRequest)
        End Function

        ''' <summary>
        ''' Pass a prepared request here to control what is loaded; the result comes back typed as
        ''' BusinessProcessExportMultipleFilesAddFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BusinessProcessExportMultipleFilesAddFormData
            Dim retVal As BusinessProcessExportMultipleFilesAddFormData = DataFormServices.GetFormData(Of BusinessProcessExportMultipleFilesAddFormData)(provider, request)
            Return retVal
        End Function

    End Class

    ''' <summary>
    ''' Follows the same mapping pattern as the group-files data class, with FILEPREFIX in place of
    ''' GROUPS.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessExportMultipleFilesAddFormData
        Inherits AddFormData

#Region " Private Fields "

        Private _OUTPUTPATH As String
        Private _COLUMNNAME As String
        Private _FILEPREFIX As String
        Private _BUSINESSPROCESSSTATUSID As Nullable(Of Guid)
        Private _TABLEKEY As String
        Private _COLUMNSTOSUPPRESS As String
        ''' <summary>
        ''' Same "csv" default as the group-files form; it survives SetValues when the loaded item
        ''' has no usable EXPORTFORMAT.
        ''' </summary>
        Private _EXPORTFORMAT As String = "csv"
#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Only reply.DataFormItem is read; a reply or item that is Nothing leaves the defaults
        ''' untouched.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

#Region " Public Properties "

        '''<Summary>
        ''' Path or Network Location You Want to Save the Export File To
        '''</Summary>
        Public Property OUTPUTPATH() As String
            Get
                Return _OUTPUTPATH
            End Get
            Set(ByVal value As String)
                _OUTPUTPATH = value
            End Set
        End Property

        '''<Summary>
        ''' Column Name Containing the File Name
        '''</Summary>
        Public Property COLUMNNAME() As String
            Get
                Return _COLUMNNAME
            End Get
            Set(ByVal value As String)
                _COLUMNNAME = value
            End Set
        End Property

        '''<Summary>
        ''' File Prefix
        '''</Summary>
        Public Property FILEPREFIX() As String
            Get
                Return _FILEPREFIX
            End Get
            Set(ByVal value As String)
                _FILEPREFIX = value
            End Set
        End Property

        '''<Summary>
        ''' Business Process Status ID (Calculated)
        '''</Summary>
        Public Property BUSINESSPROCESSSTATUSID() As Nullable(Of Guid)
            Get
                Return _BUSINESSPROCESSSTATUSID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _BUSINESSPROCESSSTATUSID = value
            End Set
        End Property

        '''<Summary>
        ''' Name of the TableKey Value
        '''</Summary>
        Public Property TABLEKEY() As String
            Get
                Return _TABLEKEY
            End Get
            Set(ByVal value As String)
                _TABLEKEY = value
            End Set
        End Property

        '''<Summary>
        ''' List the Columns You Don't Want in the Export File Separated by Commas (,) or Semicolons(;)
        '''</Summary>
        Public Property COLUMNSTOSUPPRESS() As String
            Get
                Return _COLUMNSTOSUPPRESS
            End Get
            Set(ByVal value As String)
                _COLUMNSTOSUPPRESS = value
            End Set
        End Property

        '''<Summary>
        ''' Export File Format
        '''</Summary>
        Public Property EXPORTFORMAT() As String
            Get
                Return _EXPORTFORMAT
            End Get
            Set(ByVal value As String)
                _EXPORTFORMAT = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reports the Guid held by BusinessProcessExportMultipleFilesAddForm, which links
                ' this data to that form.
                Return BusinessProcessExportMultipleFilesAddForm.SpecId
            End Get
        End Property

#End Region

#Region " Public Methods "

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Same rules as the group-files SetValues: failed lookups and Nothing or DBNull raw values
        ''' leave properties untouched.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then
                Return
            End If

            Dim fieldValue As DataFormFieldValue = Nothing
            Dim val As Object = Nothing
            Dim strValue As String = Nothing
            Dim uidValue As Guid = Nothing

            val = Nothing
            fieldValue = Nothing
            strValue = Nothing
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTPATH", strValue) Then
                OUTPUTPATH = strValue
            End If

            val = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("COLUMNNAME", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    val = fieldValue.Value
                    ' ReferenceEquals against the DBNull.Value singleton is the same test the
                    ' other class writes with IsNot.
                    If val IsNot Nothing AndAlso Not ReferenceEquals(val, DBNull.Value) Then
                        If TypeOf val Is String Then
                            COLUMNNAME = CType(val, System.String)
                        Else
                            COLUMNNAME = CType(val, System.String)
                        End If
                    End If

                End If
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FILEPREFIX", strValue) Then
                FILEPREFIX = strValue
            End If

            uidValue = Guid.Empty
            ' A Guid.Empty from a successful lookup still becomes a non-null Nullable(Of Guid).
            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSSTATUSID", uidValue) Then
                BUSINESSPROCESSSTATUSID = uidValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TABLEKEY", strValue) Then
                TABLEKEY = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COLUMNSTOSUPPRESS", strValue) Then
                COLUMNSTOSUPPRESS = strValue
            End If

            val = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("EXPORTFORMAT", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    val = fieldValue.Value
                    If val IsNot Nothing AndAlso Not ReferenceEquals(val, DBNull.Value) Then
                        If TypeOf val Is String Then
                            EXPORTFORMAT = CType(val, System.String)
                        Else
                            EXPORTFORMAT = CType(val, System.String)
                        End If
                    End If

                End If
            End If

        End Sub

        ''' <summary>
        ''' Writes OUTPUTPATH, COLUMNNAME, FILEPREFIX and EXPORTFORMAT; the status id, TABLEKEY and
        ''' COLUMNSTOSUPPRESS are loaded by SetValues but are not part of this item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim retVal As New DataFormItem
            Dim val As Object = Nothing

            val = Nothing
            val = OUTPUTPATH
            retVal.SetValueIfNotNull("OUTPUTPATH", val)

            val = Nothing
            val = COLUMNNAME
            retVal.SetValueIfNotNull("COLUMNNAME", val)

            val = Nothing
            val = FILEPREFIX
            retVal.SetValueIfNotNull("FILEPREFIX", val)

            val = Nothing
            val = EXPORTFORMAT
            retVal.SetValueIfNotNull("EXPORTFORMAT", val)

            Return retVal
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
