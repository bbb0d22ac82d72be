Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports System.CodeDom.Compiler

Namespace CodeTables
   ''' <summary>
   ''' Every member of this type is Shared and hands straight on to CodeTableServices. Add, Delete
   ''' and Update pick the table by CodeTableId. GetDescription, GetId and GetList pick it by
   ''' DBTableName. The two must name the same table for writes and reads to agree.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentMediaLinkType

      ''' <summary>
      ''' Private, so the type cannot be created. Callers use the type itself, as in
      ''' ConstituentMediaLinkType.GetList(provider).
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Backing value for CodeTableId. Being Shared, one value serves every caller of this type in
      ''' the process.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("7cfa63a3-cd52-432c-ac6d-32c164a51513")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Constituent Media Link Type"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Only GetDescription, GetId and GetList use this string. Changing it moves those
            ' reads to another table, but Add, Delete and Update keep following CodeTableId.
            Return "CONSTITUENTMEDIALINKTYPECODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Constituent Media Link Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' The Guid from CodeTableServices.Add is returned unchanged. This wrapper checks nothing,
         ' so a Nothing provider or description reaches the service as given.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' Because sequence is Integer?, Nothing passes through as Nothing and never turns into 0.
         ' A 0 and a Nothing therefore reach the service as different requests.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Constituent Media Link Type Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Constituent Media Link Type entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Keyed by CodeTableId, whereas the lookups below use DBTableName.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Constituent Media Link Type entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Looks the entry up by DBTableName, not by CodeTableId as the write methods do.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Takes the description text, not an id. After an Update that changes the description,
         ' the new text is the one to pass here.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Constituent Media Link Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Media Link Type entry to update.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' Sends neither active nor sequence. Whatever CodeTableServices does with values left out
         ' applies here. Use the four- or five-argument form to set them explicitly.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Media Link Type entry to update.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Constituent Media Link Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Media Link Type entry to update.</param>
      ''' <param name="description">The Constituent Media Link Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' This is the only Update that can reorder an entry. A Nothing sequence is forwarded as
         ' Nothing.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Constituent Media Link Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Same as the two-argument overload called with CodeTableEntryIncludeOption.None.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Constituent Media Link Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         ' includeOption is forwarded as given; this wrapper neither checks nor changes it.
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Constituent Note Types are used to classify the different types of Constituent Notes.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentNoteType

      ''' <summary>
      ''' Private, so no instance can be made. Call the Shared members on ConstituentNoteType
      ''' directly.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Shared backing value for CodeTableId, read by Add, Delete and Update.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("0C5E0D7A-C441-479f-84CD-CAFFA8914299")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Constituent Note Type"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Reads (GetDescription, GetId, GetList) go by this table name. Writes go by
            ' CodeTableId, so editing only one of the two splits them across tables.
            Return "CONSTITUENTNOTETYPECODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Constituent Note Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Returns CodeTableServices.Add's Guid as is. No argument is checked before the call.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' sequence stays an Integer?, so leaving it Nothing is a distinct request from passing 0.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Constituent Note Type Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Constituent Note Type entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Uses CodeTableId, not DBTableName. A later GetDescription for the same entryId looks in
         ' DBTableName.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Constituent Note Type entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read path: goes by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Keyed by description text rather than by Guid.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Constituent Note Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Note Type entry to update.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' No active or sequence value is sent. The service decides what happens to them.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Note Type entry to update.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Constituent Note Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Note Type entry to update.</param>
      ''' <param name="description">The Constituent Note Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' Full form. Every value, including a Nothing sequence, is forwarded unchanged.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Constituent Note Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Fixes the option at CodeTableEntryIncludeOption.None; use the other overload to pick
         ' another.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Constituent Note Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Constituent types are used to describe a constituent&apos;s inherent nature and
   ''' are automatically assigned by the system. Individual constituents can only
   ''' be of type Individual.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentType

      ''' <summary>
      ''' Private constructor. ConstituentType is used only through its Shared members.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Read through CodeTableId by every write method of this type.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("7BD9055C-FD98-11DD-9517-148156D89593")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Constituent Type"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Drives GetDescription, GetId and GetList only. Add, Delete and Update are keyed by
            ' CodeTableId instead.
            Return "CONSTITUENTTYPECODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Constituent Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' No validation here. Whatever CodeTableServices.Add returns or throws reaches the caller
         ' directly.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' A Nothing sequence is passed as Nothing, not converted to a number.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Constituent Type Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Constituent Type entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Write path: goes by CodeTableId.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Constituent Type entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read path: goes by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Lookup by description string; the caller supplies the exact text.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Constituent Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Type entry to update.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' Omits active and sequence. Pick a longer overload when those must be set.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Type entry to update.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Constituent Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Constituent Type entry to update.</param>
      ''' <param name="description">The Constituent Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' Only this overload passes a sequence, so only it can move the entry.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Constituent Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Equivalent to GetList(provider, CodeTableEntryIncludeOption.None).
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Constituent Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Contact Types are used to classify different types of contact reports.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ContactType

      ''' <summary>
      ''' Private, so ContactType cannot be created. All members are Shared.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' One Shared value for all callers; CodeTableId returns it to the write methods.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("0A7C3B31-6BF9-46EC-9A0A-AC63B05A7D7D")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Contact Type"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Table name for the read methods only. The write methods are keyed by CodeTableId.
            Return "CONTACTTYPECODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Contact Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Passes only provider, CodeTableId and description. The returned Guid is whatever the
         ' service produced.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' Integer? keeps Nothing distinct from 0 all the way to the service.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Contact Type Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Contact Type entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Keyed by CodeTableId, while GetDescription and GetId for the same entry go by
         ' DBTableName.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Contact Type entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Uses DBTableName, not CodeTableId.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Takes the description, not a Guid, and returns the service's answer unchanged.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Contact Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Contact Type entry to update.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' active and sequence are not sent. The service's handling of values left out applies.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Contact Type entry to update.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Contact Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Contact Type entry to update.</param>
      ''' <param name="description">The Contact Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' Forwards all five values unchanged, including a Nothing sequence.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Contact Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Hard-codes CodeTableEntryIncludeOption.None.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Contact Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Correspondence Categories are used to group views of Correspondence.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class CorrespondenceCategory

      ''' <summary>
      ''' Private constructor. CorrespondenceCategory is used only through its Shared members.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Shared backing value behind CodeTableId, used by Add, Delete and Update.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("c39f55a6-fc99-4a17-a2fe-63865a1271ab")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Correspondence Category"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Read methods find the table by this name. Write methods use CodeTableId, so both
            ' must point at the same table.
            Return "CORRESPONDENCECATEGORYCODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Correspondence Category Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' No argument checks. A Nothing provider or description goes straight to
         ' CodeTableServices.Add.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' sequence is forwarded as an Integer?, so Nothing is never read as position 0.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Correspondence Category Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Correspondence Category entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Goes by CodeTableId, unlike the read methods, which go by DBTableName.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Correspondence Category entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read keyed by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' The key here is the description text, so the caller must pass the exact string.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Correspondence Category Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Correspondence Category entry to update.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' Shortest form: active and sequence are left to the service.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Correspondence Category entry to update.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Correspondence Category entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Correspondence Category entry to update.</param>
      ''' <param name="description">The Correspondence Category entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' Only overload that can change an entry's position in the list.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Correspondence Category entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Uses CodeTableEntryIncludeOption.None; the second overload lets the caller choose.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Correspondence Category entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' County is used on the address on a constituent&apos;s record, and in the
   ''' definition of address blocks.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class County

      ''' <summary>
      ''' Private, so County is never created. Its members are Shared.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Single Shared value per process, read through CodeTableId by the write methods.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("806810B1-91EF-40cf-9D7B-6BC9C2099609")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "County"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Used by GetDescription, GetId and GetList. The write methods rely on CodeTableId
            ' instead.
            Return "COUNTYCODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the County Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The County entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Returns the service's Guid without change. Nothing is validated here.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The County entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The County entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' A Nothing sequence passes through unchanged and is not treated as 0.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the County Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The County entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Write keyed by CodeTableId.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The County entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read keyed by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The County entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Finds the entry by description text.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the County Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the County entry to update.</param>
      ''' <param name="description">The County entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' Sends only the description change. active and sequence are not passed.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the County entry to update.</param>
      ''' <param name="description">The County entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a County entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the County entry to update.</param>
      ''' <param name="description">The County entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' All values are forwarded unchanged.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available County entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Fixed at CodeTableEntryIncludeOption.None.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available County entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Credit Types are used in identifying the credit information that affects the
   ''' dispositions of gifts.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class CreditType

      ''' <summary>
      ''' Private constructor; CreditType is used only through its Shared members.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Shared backing value for CodeTableId, the key for Add, Delete and Update.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("E7A0EFF2-12B7-4BBE-9524-9F05403AD08C")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Credit Type"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Only the three read methods use this name. Writes go by CodeTableId.
            Return "CREDITTYPECODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Credit Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' The Guid comes straight from CodeTableServices.Add. This wrapper validates no argument.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' Integer? carries Nothing through, which is distinct from passing 0.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Credit Type Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Credit Type entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Uses CodeTableId, while lookups of the same entryId go through DBTableName.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Credit Type entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read path keyed by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Lookup takes the description text rather than an id.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Credit Type Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Credit Type entry to update.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' active and sequence are not sent; the service settles them.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Credit Type entry to update.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Credit Type entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Credit Type entry to update.</param>
      ''' <param name="description">The Credit Type entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' The only Update that passes a sequence, and so the only one that can reorder.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Credit Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Same result as passing CodeTableEntryIncludeOption.None to the other overload.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Credit Type entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Deceased source types are used to indicate where/how Deceased information was
   ''' obtained.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class DeceasedSource

      ''' <summary>
      ''' Private, so DeceasedSource has no instances. Every member is Shared.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Shared value behind CodeTableId, read by every write method here.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("0BE4C3A9-2C0F-461e-BCAB-A767D5B252F8")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Deceased Source"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Read methods use this table name. Write methods use CodeTableId.
            Return "DECEASEDSOURCECODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Deceased Source Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' No checks are made. The service's result or exception reaches the caller as is.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' sequence stays Integer?, so Nothing and 0 remain different requests.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Deceased Source Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Deceased Source entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Keyed by CodeTableId, whereas GetDescription is keyed by DBTableName.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Deceased Source entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Takes the description string as the key.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Deceased Source Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Deceased Source entry to update.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' Leaves active and sequence to the service.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Deceased Source entry to update.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Deceased Source entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Deceased Source entry to update.</param>
      ''' <param name="description">The Deceased Source entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' Forwards every value, a Nothing sequence included.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Deceased Source entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Passes CodeTableEntryIncludeOption.None.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Deceased Source entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class

   ''' <summary>
   ''' Denomination types refine preference by formalizing the person&apos;s individual
   ''' practice.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class Denomination

      ''' <summary>
      ''' Private constructor; Denomination is used only through its Shared members.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' One Shared value for all callers, read through CodeTableId.
      ''' </summary>
      Private Shared _codeTableId As Guid = New Guid("D6A28A9D-4BAE-4dde-B326-AFEE0B72649C")
      ''' <summary>
      ''' Gets the Catalog Code Table Xml identifier.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableId() As Guid
         Get
            Return _codeTableId
         End Get
      End Property

      ''' <summary>
      ''' Gets the Catalog Code Table Xml name.
      ''' </summary>
      Public Shared ReadOnly Property CodeTableName() As String
         Get
            Return "Denomination"
         End Get
      End Property

      ''' <summary>
      ''' Gets the database table name.
      ''' </summary>
      Public Shared ReadOnly Property DBTableName() As String
         Get
            ' Names the table for GetDescription, GetId and GetList only. Add, Delete and Update
            ' follow CodeTableId.
            Return "DENOMINATIONCODE"
         End Get
      End Property

      ''' <overloads>
      ''' Adds an item to the Denomination Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Adds a new Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Returns CodeTableServices.Add's Guid as is. No argument is checked first.
         Return CodeTableServices.Add(provider, CodeTableId, description)
      End Function

      ''' <summary>
      ''' Adds a new Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
         Return CodeTableServices.Add(provider, CodeTableId, description, active)
      End Function

      ''' <summary>
      ''' Adds a new Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to add the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
         ' A Nothing sequence is passed as Nothing, not as 0.
         Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
      End Function

      ''' <summary>
      ''' Deletes an entry from the Denomination Catalog Code Table.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Denomination entry's Unique Identifier.</param>
      ''' <exception cref="ArgumentException">Thrown when attempting to delete a system entry.</exception>
      Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
         ' Write keyed by CodeTableId.
         CodeTableServices.Delete(provider, CodeTableId, entryId)
      End Sub

      ''' <summary>
      ''' Gets the description of a Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Denomination entry's Unique Identifier.</param>
      Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
         ' Read keyed by DBTableName.
         Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
      End Function

      ''' <summary>
      ''' Gets the Unique Identifier of a Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
         ' Lookup by description text, not by Guid.
         Return CodeTableServices.GetID(provider, DBTableName, description)
      End Function

      ''' <overloads>
      ''' Updates an entry in the Denomination Catalog Code Table.
      ''' </overloads>
      ''' <summary>
      ''' Updates a Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Denomination entry to update.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
         ' active and sequence are not passed; use a longer overload to set them.
         CodeTableServices.Update(provider, CodeTableId, entryId, description)
      End Sub

      ''' <summary>
      ''' Updates a Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Denomination entry to update.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
      End Sub

      ''' <summary>
      ''' Updates a Denomination entry.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="entryId">The Unique Identifier of the Denomination entry to update.</param>
      ''' <param name="description">The Denomination entry's description.</param>
      ''' <param name="active"><c>True</c> if the entry is active (is available for selection).</param>
      ''' <param name="sequence">The sort order of the entry if it is to be inserted at a particular point.
      ''' Specify <c>Nothing</c> (<c>null</c> in C#) to move the item to the end of the list or the location of another item to insert this entry immediately before that other item.</param>
      ''' <exception cref="ArgumentException">Thrown when evaluating a system or model entry if a description, active or sequence value is provided.</exception>
      Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
         ' Only this overload can move the entry, since only it sends a sequence.
         CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
      End Sub

      ''' <summary>
      ''' Get a full list of available Denomination entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
         ' Fixed at CodeTableEntryIncludeOption.None; the next overload takes the option from the
         ' caller.
         Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
      End Function

      ''' <summary>
      ''' Get a full list of available Denomination entries.
      ''' </summary>
      ''' <param name="provider">The Web Service provider.</param>
      ''' <param name="includeOption">Option to include system entries in the list.</param>
      Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
         Return CodeTableServices.GetList(provider, DBTableName, includeOption)
      End Function
   End Class
End Namespace
