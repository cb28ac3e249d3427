Imports System.Xml
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Collections
Imports System.Configuration

Namespace Toolkit

    ''' <summary>
    '''  Class for reading configurations from the Isolated storage.
    ''' </summary>
    Public Class AppSettingReader


#Region " Variables "
        Private appSettingsDictionary As IDictionary = Nothing          ' Dictionary of appsettings
        Private m_ConfigFile As String                                  ' Path of config file
#End Region

#Region " Constructors "

        ''' <summary>
        ''' Initializes and reads the isolated storage for reading appSettings
        ''' </summary>
        ''' <param name="configFile">Name of the config file</param>
        Public Sub New(ByVal configFile As String)

            ' Construct the file name of the isolated storage
            m_ConfigFile = configFile

            ' Open file to read XML.
            If appSettingsDictionary Is Nothing Then

                Try

                    ' Open isolated storage and get config file name
                    Dim xmlDoc As New XmlDocument
                    ' Same user and assembly scope as AppSettingsWriter, so only files written by
                    ' this assembly for this user are found.
                    Dim appStore As IsolatedStorageFile = IsolatedStorageFile.GetStore(IsolatedStorageScope.User Or IsolatedStorageScope.Assembly, Nothing, Nothing)

                    ' Load the xml document
                    Try
                        ' FileMode.Open throws if the file does not exist; that exception reaches
                        ' the caller.
                        Using rootStream As New IsolatedStorageFileStream(m_ConfigFile, FileMode.Open, appStore)
                            Using rootReader As New XmlTextReader(rootStream)
                                ' Prevents the reader from fetching external DTDs or entities.
                                rootReader.XmlResolver = Nothing
                                xmlDoc.Load(rootReader)
                            End Using
                        End Using
                    Catch ex As Exception
                        Throw ex
                    End Try


                    Dim nodeList As XmlNodeList = xmlDoc.GetElementsByTagName("appSettings")

                    ' If there are several appSettings elements, the last one wins. If there are
                    ' none, the dictionary stays Nothing and GetValue throws.
                    For Each configNode As XmlNode In nodeList
                        If configNode.LocalName.Equals("appSettings") Then
                            Dim dictHandler As New DictionarySectionHandler
                            ' Reads the add, remove and clear children into a dictionary.
                            appSettingsDictionary = dictHandler.Create(Nothing, Nothing, configNode)
                        End If
                    Next
                Catch ex As Exception
                    Throw ex
                End Try
            End If

        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' Gets the value of appsetting key.
        ''' </summary>
        ''' <param name="key">Name of the key</param>
        ''' <returns>Value associated with the key</returns>
        Public Function GetValue(ByVal key As String) As Object

            ' A missing section and an unknown key both raise a plain Exception, so callers cannot
            ' tell them apart.
            If appSettingsDictionary Is Nothing Then
                Throw New Exception
            End If
            If appSettingsDictionary.Contains(key) Then
                Return appSettingsDictionary.Item(key)
            Else
                Throw New Exception
            End If

        End Function

#End Region

    End Class

End Namespace
