' Shared serialization helpers used by the spec classes to convert between XML strings and
' objects. Schema sets are assembled from XSD files embedded as resources beside this module. The
' validating `CreateFromXML` overload reads through an `XmlReader` bound to such a set, so schema
' errors stop deserialization. It rewraps any failure into a single `Exception` whose message
' collects the error texts and, for schema errors, the line and position. The overload taking
' `validateSpec` only chooses between the validating and plain paths.
Option Strict On
Option Explicit On


Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema

Module Common
#Region " Resource Utilities "

	Friend Function GetResourceStream(ByVal fileName As String) As Stream
		' The type argument scopes the lookup: the file name is prefixed with `Common`'s namespace
		' to form the manifest resource name.
		Dim resourceStream As Stream = Assembly.GetExecutingAssembly.GetManifestResourceStream(GetType(Common), fileName)

		If resourceStream Is Nothing Then
			Throw New Exception("Unable to extract '" & fileName & "' file from resources - make sure the file exists and is flagged as an Embedded Resource.")
		End If

		Return resourceStream
	End Function

#End Region


#Region " Serialization Utilities "

	Friend Function ObjectToXML(ByVal o As Object) As String
		Dim xml As String
		Dim s As XmlSerializer

		' A `Nothing` object yields an empty string instead of throwing.
		If o Is Nothing Then Return ""

		' convert to xml:
		s = New XmlSerializer(o.GetType)
		Using writer As New StringWriter
			' Writing to a `StringWriter` makes the serializer declare UTF-16 encoding in the XML
			' declaration.
			s.Serialize(writer, o)
			xml = writer.ToString
		End Using

		Return xml
	End Function

	Friend Function CreateFromXML(Of xmlClass As {New})(ByVal xml As String) As xmlClass
		Dim o As xmlClass

		Using reader As New StringReader(xml)
			Dim s As New XmlSerializer(GetType(xmlClass))
			o = CType(s.Deserialize(reader), xmlClass)
		End Using

		Return o
	End Function

	Friend Function GetCatalogImplementationType(ByVal item As Object) As CatalogImplementationType
		' Any other value, including `Nothing`, is treated as the stored-procedure kind.
		If TypeOf item Is CLRCatalogImplementation Then
			Return CatalogImplementationType.CLR
		Else
			Return CatalogImplementationType.SP
		End If
	End Function

	Friend Function CreateSchemaSet(ByVal ParamArray schemaResources() As String) As XmlSchemaSet
		Dim schemaSet As New XmlSchemaSet
		Dim resourceStream As Stream
		Dim schemaName As String

		' Imports and includes are not fetched, so callers must pass every schema file the
		' document depends on.
		schemaSet.XmlResolver = Nothing

		For Each schemaName In schemaResources

			resourceStream = GetResourceStream(schemaName)
			Using schemaReader As XmlReader = XmlTextReader.Create(resourceStream)
				' A `Nothing` namespace lets each schema register under its own `targetNamespace`.
				schemaSet.Add(Nothing, schemaReader)
			End Using
			' The reader was created with default settings, which leave the input open, so the
			' resource stream is closed here explicitly.
			resourceStream.Close()
		Next


		Return schemaSet
	End Function

	Friend Function CreateFromXML(Of xmlClass As {New})(ByVal xml As String, ByVal schemaSet As XmlSchemaSet, ByVal validateSpec As Boolean) As xmlClass
		If (validateSpec) Then
			Return CreateFromXML(Of xmlClass)(xml, schemaSet)
		Else
			Return CreateFromXML(Of xmlClass)(xml)
		End If
	End Function

	Friend Function CreateFromXML(Of xmlClass As {New})(ByVal xml As String, ByVal schemaSet As XmlSchemaSet) As xmlClass
		Dim spec As xmlClass
		Dim s As XmlSerializer
		Dim settings As New XmlReaderSettings
		Dim reader As StringReader
		Dim textReader As XmlTextReader

		' create a serializer:
		s = New XmlSerializer(GetType(xmlClass))

		' setup the reader
		settings.ValidationType = ValidationType.Schema
		' Validation runs while the serializer reads, so a nonconforming document fails inside
		' `Deserialize` and lands in the `Catch` below.
		settings.Schemas = schemaSet

		' create the reader - do NOT use a "using" statement, as it
		'  will dispose of the underlying stream and cause close() errors
		reader = New StringReader(xml)
		textReader = New XmlTextReader(reader)
		' The text reader resolves no external DTDs or entities.
		textReader.XmlResolver = Nothing

		Using specReader As XmlReader = XmlReader.Create(textReader, settings)

			Try

				' read the XML:
				spec = CType(s.Deserialize(specReader), xmlClass)
				Return spec

			Catch ex As Exception

				Dim error_message As String = "Unable to deserialize the xml into an instance of a " & GetType(xmlClass).Name & " class."

				error_message &= ControlChars.CrLf & ex.Message
				If ex.InnerException IsNot Nothing Then
					error_message &= ControlChars.CrLf & ex.InnerException.Message
				End If

				Dim schemaException As XmlSchemaValidationException

				schemaException = TryCast(ex, XmlSchemaValidationException)
				' `XmlSerializer` usually wraps reader errors in an `InvalidOperationException`,
				' so the schema exception is looked for both directly and one level down.
				If schemaException Is Nothing AndAlso ex.InnerException IsNot Nothing Then
					schemaException = TryCast(ex.InnerException, XmlSchemaValidationException)
				End If

				If schemaException IsNot Nothing Then
					error_message &= ControlChars.CrLf & "The XML did not conform to the schema."
					error_message &= ControlChars.CrLf & "Line number: " & schemaException.LineNumber
					error_message &= ControlChars.CrLf & "Line position: " & schemaException.LinePosition
				End If

				' Callers get a plain `Exception` whose message holds all the collected text; the
				' caught exception is not attached.
				Throw New Exception("The XML could not be deserialized:" & ControlChars.CrLf & error_message)

			Finally
				' close everything
				If Not textReader Is Nothing Then textReader.Close()
				If Not reader Is Nothing Then reader.Close()
			End Try
		End Using
	End Function

#End Region
End Module
