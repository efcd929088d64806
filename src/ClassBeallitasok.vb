' Stores string settings as add elements with key and value attributes under
' configuration/appSettings in an XML file, kept either per user or machine-wide. The constructor
' fixes the file path and creates the folder and a skeleton file if they are missing, so
' GetSetting and SaveSetting always have a file to load. Both load the whole file on every call
' and locate entries through FindSettingNode. SaveSetting writes the whole document back after
' each change.
Imports System.IO
Imports System.Text
Imports System.Xml
Public Class ClassBeallitasok
    Public Enum Config
        SharedFile
        PrivateFile
    End Enum
    Private _configFileName As String
    Private _configFileType As Config
    ''' <summary>
    ''' Shared by all instances and overwritten by each constructor, so it holds the path of the
    ''' most recently built instance.
    ''' </summary>
    Public Shared filePath As String

    Public Sub New(ByVal ConfigFileType As Config)
        _configFileType = ConfigFileType

        InitializeConfigFile()

    End Sub

    Private Sub InitializeConfigFile()
        Dim sb As New StringBuilder

        Select Case _configFileType
            Case Config.PrivateFile
                sb.Append(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
            Case Config.SharedFile
                sb.Append(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))
        End Select

        ' The path becomes folder\ProductName\ProductName.config; for a product named App this
        ' gives ApplicationData\App\App.config.
        sb.Append("\")
        sb.Append(Application.ProductName)

        If Not Directory.Exists(sb.ToString) Then
            Directory.CreateDirectory(sb.ToString())

        End If

        sb.Append("\")
        sb.Append(Application.ProductName)
        sb.Append(".config")

        _configFileName = sb.ToString
        filePath = _configFileName

        ' An existing file is left untouched, and only a missing one gets the skeleton with an
        ' empty appSettings.
        If Not File.Exists(_configFileName) Then
            Dim writer As New StreamWriter(File.Open(_configFileName, FileMode.Create))

            writer.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")
            writer.WriteLine("<configuration>")
            writer.WriteLine("  <appSettings>")
            writer.WriteLine("    <!--   SolvaLor Beállítófájl-->")
            writer.WriteLine("  </appSettings>")
            writer.WriteLine("</configuration>")

            writer.Close()


        End If

    End Sub

    ''' <summary>
    ''' Returns the first add element whose key matches exactly, with case counting, so later
    ''' duplicates are ignored; returns Nothing when no element matches.
    ''' </summary>
    Private Function FindSettingNode(ByVal doc As XmlDocument, ByVal key As String) As XmlElement

        For Each item As XmlNode In doc.DocumentElement.SelectNodes("/configuration/appSettings/add")
            Dim element As XmlElement = TryCast(item, XmlElement)
            If element IsNot Nothing AndAlso element.HasAttribute("key") AndAlso element.GetAttribute("key") = key Then
                Return element
            End If
        Next

        Return Nothing

    End Function

    Public Function GetSetting(ByVal key As String) As String

        Dim doc As New XmlDocument
        doc.Load(_configFileName)
        Dim node As XmlNode = FindSettingNode(doc, key)

        ' A missing key yields Nothing rather than an empty string, so callers can tell an unset
        ' key from an empty one.
        If node Is Nothing Then
            Return Nothing
        Else
            Return node.Attributes.GetNamedItem("value").Value
        End If

    End Function

    Public Sub SaveSetting(ByVal key As String, ByVal value As String)

        Dim doc As New XmlDocument
        doc.Load(_configFileName)
        Dim node As XmlElement = FindSettingNode(doc, key)

        If Not node Is Nothing Then
            node.Attributes.GetNamedItem("value").Value = value
        Else
            node = doc.CreateElement("add")
            node.SetAttribute("key", key)
            node.SetAttribute("value", value)

            ' If appSettings has been removed from the file, it is recreated under configuration
            ' before the new element is appended.
            Dim parent As XmlNode = doc.DocumentElement.SelectSingleNode("/configuration/appSettings")
            If parent IsNot Nothing Then
                parent.AppendChild(node)
            Else

                Try
                    parent = doc.DocumentElement.SelectSingleNode("/configuration")
                    parent.AppendChild(doc.CreateElement("appSettings"))

                    parent = doc.DocumentElement.SelectSingleNode("/configuration/appSettings")
                    parent.AppendChild(node)
                Catch ex As Exception
                    Throw New Exception("HIBA: Beállítófájl nem írható! ", ex)
                End Try


            End If
        End If

        ' The whole document is saved back, replacing the file's previous contents.
        doc.Save(_configFileName)

    End Sub


End Class
