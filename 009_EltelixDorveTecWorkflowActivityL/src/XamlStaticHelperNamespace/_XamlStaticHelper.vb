' Builds a XamlSchemaContext over a fixed set of assemblies on first use and hands the same
' instance back while it is still alive. SchemaContext keeps the context only through a
' WeakReference, so after garbage collection the next read builds a new one. The assembly list is
' built once by LoadAssemblies and kept strongly for the life of the process. Each assembly name
' is loaded by Load, which first tries the full name and then retries with the simple name and
' public key token only.
Option Strict On
Option Explicit On


Namespace XamlStaticHelperNamespace

    Class _XamlStaticHelper

        ''' <summary>
        ''' Weak, so the context can be collected when no caller holds it; the getter rebuilds it on
        ''' demand.
        ''' </summary>
        Private Shared schemaContextField As System.WeakReference

        ''' <summary>
        ''' Built on the first AssemblyList read and never cleared afterwards.
        ''' </summary>
        Private Shared assemblyListField As System.Collections.Generic.IList(Of System.Reflection.Assembly)

        Friend Shared ReadOnly Property SchemaContext() As System.Xaml.XamlSchemaContext
            Get
                Dim xsc As System.Xaml.XamlSchemaContext = Nothing
                If (Not (schemaContextField) Is Nothing) Then
                    xsc = CType(schemaContextField.Target, System.Xaml.XamlSchemaContext)

                    ' Target becomes Nothing once the context has been collected, and control
                    ' falls through to the rebuild.
                    If (Not (xsc) Is Nothing) Then
                        Return xsc
                    End If
                End If

                If (AssemblyList.Count > 0) Then
                    ' A context given a reference list resolves XAML types against those
                    ' assemblies.
                    xsc = New System.Xaml.XamlSchemaContext(AssemblyList)
                Else
                    xsc = New System.Xaml.XamlSchemaContext()
                End If

                ' The local xsc keeps the new context alive until the caller takes it, so it
                ' cannot be collected before it is returned.
                schemaContextField = New System.WeakReference(xsc)

                Return xsc
            End Get
        End Property

        Friend Shared ReadOnly Property AssemblyList() As System.Collections.Generic.IList(Of System.Reflection.Assembly)
            Get
                If (assemblyListField Is Nothing) Then
                    ' If any Load call throws, the field stays Nothing and the next read tries the
                    ' whole list again.
                    assemblyListField = LoadAssemblies()
                End If

                Return assemblyListField
            End Get
        End Property

        ''' <summary>
        ''' Load throws when a name cannot be loaded by either attempt, so LoadAssemblies fails as a
        ''' whole rather than returning a partial list.
        ''' </summary>
        Private Shared Function LoadAssemblies() As System.Collections.Generic.IList(Of System.Reflection.Assembly)
            Dim result As System.Collections.Generic.IList(Of System.Reflection.Assembly) = New System.Collections.Generic.List(Of System.Reflection.Assembly)

            result.Add(Load("EltelixDorveTecWorkflowCatalogAc, Version=0.0.0.0, Culture=neutral, PublicKeyToken=null"))
            result.Add(Load("Microsoft.VisualBasic, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"))
            result.Add(Load("PresentationCore, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"))
            result.Add(Load("PresentationFramework, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"))
            result.Add(Load("System.Activities, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"))
            result.Add(Load("System.Activities.Presentation, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"))
            result.Add(Load("System.Configuration, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"))
            result.Add(Load("System.Core, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            result.Add(Load("System.Data, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            result.Add(Load("System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            result.Add(Load("System.ServiceModel.Activities, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"))
            result.Add(Load("System.Xaml, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            result.Add(Load("System.Xml, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            result.Add(Load("System.Xml.Linq, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            result.Add(Load("WindowsBase, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"))
            result.Add(Load("WorkflowHost, Version=0.0.0.0, Culture=neutral, PublicKeyToken=null"))
            result.Add(Load("mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"))
            ' Adds the assembly that contains this code, so its own types are in the context too.
            result.Add(System.Reflection.Assembly.GetExecutingAssembly)

            Return result
        End Function

        Private Shared Function Load(ByVal assemblyNameVal As String) As System.Reflection.Assembly
            Dim assemblyNameObj As System.Reflection.AssemblyName = New System.Reflection.AssemblyName(assemblyNameVal)
            ' The token is read before the first attempt so that the fallback can put it back on
            ' the simplified name.
            Dim assemblyPublicKeyToken As Byte() = assemblyNameObj.GetPublicKeyToken
            Dim resultAssembly As System.Reflection.Assembly = Nothing
            Try
                ' The first attempt uses the exact identity: name, version, culture and token.
                resultAssembly = System.Reflection.Assembly.Load(assemblyNameObj.FullName)
            Catch
                Dim assemblyNameWithoutToken As System.Reflection.AssemblyName = New System.Reflection.AssemblyName(assemblyNameObj.Name)
                If (Not (assemblyPublicKeyToken) Is Nothing) Then
                    assemblyNameWithoutToken.SetPublicKeyToken(assemblyPublicKeyToken)
                End If
                ' If this load also fails, the exception leaves Load and reaches LoadAssemblies.
                resultAssembly = System.Reflection.Assembly.Load(assemblyNameWithoutToken)
            End Try

            Return resultAssembly
        End Function
    End Class
End Namespace
