Imports System.Xml
Imports System.IO
Imports System.IO.IsolatedStorage

Namespace Toolkit

    ''' <summary>
    ''' Class for writing appSettings to isolated storage.
    ''' </summary>
    Public Class AppSettingsWriter

#Region " Variables "

        ''' <summary>
        ''' Changes are made to this in-memory document and reach storage only when SaveFile is
        ''' called.
        ''' </summary>
        Private configFilename As String
        Private document As XmlDocument

#End Region


#Region " Constructors "

        Public Sub New(ByVal configFile As String)
            configFilename = configFile

            Dim store As IsolatedStorageFile
            Dim fileNames As String()
            Dim configStream As Stream = Nothing

            ' Must match the scope used by AppSettingReader, or the reader will not see what is
            ' saved here.
            store = IsolatedStorageFile.GetStore(IsolatedStorageScope.User Or IsolatedStorageScope.Assembly, Nothing, Nothing)
            ' The name is used as a search pattern, so wildcard characters in it could match other
            ' files. An empty result means the file does not exist yet.
            fileNames = store.GetFileNames(configFilename)
            'Does the config file exist in Isolated Storage
            If fileNames.Length = 0 Then
                'No  - We carate a new one with just he infrastructure
                Try
                    ' CreateNew fails if the file already exists. Any failure here is turned into
                    ' a plain Exception.
                    Using w As New StreamWriter( _
                        New IsolatedStorageFileStream(configFilename, _
                        FileMode.CreateNew, store))
                        w.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
                        w.WriteLine("<configuration>")
                        ' An empty appSettings element must exist, because the setter appends new
                        ' entries to it and throws if it is missing.
                        w.WriteLine("  <appSettings>")
                        w.WriteLine("    <!--User application and configured property settings go here.-->")
                        w.WriteLine("  </appSettings>")
                        w.Write("</configuration>")
                    End Using
                Catch
                    Throw New Exception
                End Try
            End If
            Try
                'Yes - Read the file for manipulation later
                configStream = New IsolatedStorageFileStream( _
                configFilename, FileMode.Open, store)
                document = New XmlDocument()
                ' Prevents the loader from fetching external DTDs or entities.
                document.XmlResolver = Nothing
                document.Load(configStream)
            Catch ex As Exception
                Throw ex
            Finally
                If Not (configStream Is Nothing) Then configStream.Close()
            End Try
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Indexed property of key/value pairs in appSettings element
        ''' </summary>
        ''' <param name="key">The key</param>
        Default Public WriteOnly Property Value(ByVal key As String) As String
            Set(ByVal newValue As String)
                Dim keyNode As XmlNode
                Dim valueNode As XmlNode
                Dim addElement As XmlNode
                Dim xpath As String

                ' Matches the key exactly and case-sensitively. For example, the key Size gives
                ' /configuration/appSettings/add[@key="Size"].
                xpath = "/configuration/appSettings/add[@key=""" & _
                key & """" & "]"

                ' Check if we're updating an existing key/value pair
                addElement = document.DocumentElement.SelectSingleNode(xpath)
                ' Only the first matching add element is updated. It must already have a value
                ' attribute; otherwise GetNamedItem returns Nothing and the assignment fails.
                If Not (addElement Is Nothing) Then
                    'Yes - Replace the old value
                    addElement.Attributes.GetNamedItem("value").Value = newValue
                Else
                    'No - Create a new key/value pait
                    'Create <add
                    addElement = document.CreateNode(XmlNodeType.Element, "add", "")
                    'Create full attribute: key
                    keyNode = document.CreateNode(XmlNodeType.Attribute, "key", "")
                    keyNode.Value = key
                    ' Add it to <add />
                    addElement.Attributes.SetNamedItem(keyNode)
                    'Create full attribute: value
                    valueNode = document.CreateNode(XmlNodeType.Attribute, "value", "")
                    valueNode.Value = newValue
                    'Add it to <add />
                    addElement.Attributes.SetNamedItem(valueNode)

                    ' Add the entire node (that is <add key="key" value="value"/>)
                    '  into the appSettings node
                    xpath = "/configuration/appSettings"
                    Dim appSettingElement As XmlNode
                    ' With several appSettings elements this picks the first, while
                    ' AppSettingReader keeps the last.
                    appSettingElement = document.DocumentElement.SelectSingleNode(xpath)
                    If (Not (appSettingElement Is Nothing)) Then
                        appSettingElement.AppendChild(addElement)
                    Else
                        Throw New InvalidOperationException( _
                        "Could not add node to config file")
                    End If
                End If
            End Set
        End Property

#End Region


#Region " Methods "

        ''' <summary>
        '''  Saves the in-memory XmlDocument to the a config file    
        '''  in isolated storage      
        ''' </summary>
        Public Sub SaveFile()

            ' FileMode.Create truncates any existing file, so the whole document is rewritten.
            Dim Store As IsolatedStorageFile
            Store = IsolatedStorageFile.GetStore(IsolatedStorageScope.User Or IsolatedStorageScope.Assembly, Nothing, Nothing)
            Try
                Using saveStream As Stream = _
                    New IsolatedStorageFileStream(configFilename, _
                    FileMode.Create, Store)
                    document.Save(saveStream)
                End Using
            Catch ex As Exception
                Throw ex
            End Try
        End Sub


#End Region

    End Class

End Namespace
