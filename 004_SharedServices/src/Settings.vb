' Stores application settings in settings.xml next to the executable and exposes them as
' properties. Every property read or write goes through ReadSettings or WriteSettings, which load
' the file from disk each time, so nothing is cached between calls. Values are child elements of
' /Settings/General, and each write also stamps /Settings/File/Updated. When the file is missing,
' reads return Nothing and writes are dropped, so CreateDefaultSettings must run first.
Imports System.IO
Imports System.Xml

Public Class Settings

#Region " Constants "

#End Region

#Region " Variables "
    ''' <summary>
    ''' Logs failures. The constructor, ReadSettings and WriteSettings pass supress True, so only
    ''' CreateDefaultSettings errors also show a message box.
    ''' </summary>
    Private Err As New ErrorHandler
    ''' <summary>
    ''' Set only in the constructor. Creating the file later with CreateDefaultSettings does not
    ''' change it; IsConfigured checks the file itself.
    ''' </summary>
    Private exists As Boolean = False
    Private file As String = Nothing
    ''' <summary>
    ''' Holds a loaded document only while a ReadSettings or WriteSettings call is running. Each
    ''' call replaces it with a fresh load and sets it back to Nothing.
    ''' </summary>
    Private xml As XmlDocument
#End Region

#Region " Properties "

    ''' <summary>
    ''' Get returns False without reading when the file is absent; otherwise it converts the stored
    ''' text to Boolean. Set stores the value as the text True or False.
    ''' </summary>
    Public Property IsConfigured As Boolean
        Get
            If Not System.IO.File.Exists(file) Then Return False

            Return ReadSettings(Me.xml, "General", "IsConfigured")
        End Get
        Set(ByVal value As Boolean)
            WriteSettings(Me.xml, "General", "IsConfigured", value)
        End Set
    End Property

    ' General
    Public Property uaEmail()
        Get
            ' Returns the element's text, or Nothing when the element is missing or the file
            ' cannot be read. The property is untyped, so callers receive an Object.
            Dim str As String = ReadSettings(Me.xml, "General", "uaEmail")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            ' In VB, Nothing and an empty string compare equal, so both are written as an empty
            ' element.
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "uaEmail", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "uaEmail", "")
            End If
        End Set
    End Property

    Public Property uaPassword()
        Get
            ' The text is stored in the file exactly as given; this class applies no
            ' transformation.
            Dim str As String = ReadSettings(Me.xml, "General", "uaPassword")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "uaPassword", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "uaPassword", "")
            End If
        End Set
    End Property

    Public Property coDatabase()
        Get
            Dim str As String = ReadSettings(Me.xml, "General", "coDatabase")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "coDatabase", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "coDatabase", "")
            End If
        End Set
    End Property

    Public Property coPassword()
        Get
            Dim str As String = ReadSettings(Me.xml, "General", "coPassword")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "coPassword", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "coPassword", "")
            End If
        End Set
    End Property

    Public Property obritixServer()
        Get
            Dim str As String = ReadSettings(Me.xml, "General", "obritixServer")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "obritixServer", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "obritixServer", "")
            End If
        End Set
    End Property

    Public Property constr()
        Get
            Dim str As String = ReadSettings(Me.xml, "General", "constr")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "constr", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "constr", "")
            End If
        End Set
    End Property

    ''' <summary>
    ''' AldeRiaSystemI and AldeRiaCompanyLib share their names with the registry values that
    ''' SharedParms.iSeriesConnSetup reads. This class only keeps them in the XML file.
    ''' </summary>
    Public Property AldeRiaSystemI()
        Get
            Dim str As String = ReadSettings(Me.xml, "General", "AldeRiaSystemI")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "AldeRiaSystemI", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "AldeRiaSystemI", "")
            End If
        End Set
    End Property

    Public Property AldeRiaCompanyLib()
        Get
            Dim str As String = ReadSettings(Me.xml, "General", "AldeRiaCompanyLib")
            If Not str = Nothing Then Return str
            Return str
        End Get
        Set(ByVal value)
            Dim str As String = value
            If Not str = Nothing Then
                WriteSettings(Me.xml, "General", "AldeRiaCompanyLib", str)
            Else
                ' Writing back null value?
                WriteSettings(Me.xml, "General", "AldeRiaCompanyLib", "")
            End If
        End Set
    End Property

#End Region

#Region " Methods "
    ''' <summary>
    ''' Deletes any existing file first, so every stored value is replaced by an empty element.
    ''' IsConfigured gets no element here; WriteSettings appends one on its first Set.
    ''' </summary>
    Public Sub CreateDefaultSettings()
        Try
            ' ****************************************************************
            ' If we did not succeed in finding a file to open, create one ...
            ' ****************************************************************
            If System.IO.File.Exists(file) Then System.IO.File.Delete(file)

            ' A Nothing encoding makes XmlTextWriter write UTF-8.
            Dim writer As XmlTextWriter = New XmlTextWriter(file, Nothing)
            With writer
                .WriteStartDocument()
                .WriteComment("Editing the contents of this file, especially encrypted attributes, may result in catastrophic program failure.")

                ' ********************************************************
                .WriteStartElement("Settings")
                .WriteStartElement("File")
                ' DateTime.Now is turned into text in the current culture's format.
                .WriteElementString("Created", DateTime.Now)
                .WriteElementString("Updated", DateTime.Now)
                .WriteEndElement()
                ' ********************************************************
                .WriteStartElement("General")
                .WriteElementString("uaEmail", "")
                .WriteElementString("uaPassword", "")
                .WriteElementString("coDatabase", "")
                .WriteElementString("coPassword", "")
                .WriteElementString("obritixServer", "")
                .WriteElementString("constr", "")
                .WriteElementString("AldeRiaSystemI", "")
                .WriteElementString("AldeRiaCompanyLib", "")
                .WriteEndElement()
                ' ********************************************************
                .WriteEndElement()
                .WriteEndDocument()
                .Close()
            End With
            writer = Nothing

        Catch ex As Exception
            Err.Trap(ex, "Settings", "CreateDefaultSettings")
        End Try
    End Sub

    ''' <summary>
    ''' Only builds the path and records whether the file exists; it never creates the file.
    ''' </summary>
    Public Sub New()
        Try
            file = String.Format("{0}\{1}", My.Application.Info.DirectoryPath, "settings.xml")
            exists = System.IO.File.Exists(file)

        Catch ex As Exception
            Err.Trap(ex, "settings", "new", True)
        End Try
    End Sub


#End Region

#Region " Subroutines "
    ''' <summary>
    ''' Scans each child of each /Settings/&lt;hive&gt; node and keeps the last element whose name
    ''' matches, so a duplicate element yields the later value. For example, hive General with
    ''' element constr returns the text of /Settings/General/constr.
    ''' </summary>
    Private Function ReadSettings(ByVal doc As XmlDocument, ByVal hive As String, ByVal element As String)
        Dim nodes As XmlNodeList
        Dim node As XmlNode
        Dim subelement As XmlElement
        Dim value As String = Nothing

        Try
            Me.xml = New XmlDocument
            Me.xml.Load(file)
            nodes = Me.xml.SelectNodes(String.Format("/{0}/{1}", "Settings", hive))

            If Not nodes Is Nothing Then
                For Each node In nodes
                    For Each subelement In node.ChildNodes
                        If subelement.Name = element Then value = subelement.InnerText
                    Next
                Next
            End If
            Me.xml = Nothing

        Catch ex As Exception
            ' A missing or unreadable file ends up here silently, and the function returns
            ' Nothing.
            Err.Trap(ex, "Settings", "ReadSettings", True)
        End Try

        Return value
    End Function

    ''' <summary>
    ''' Sets each matching element under each /Settings/&lt;hive&gt; node, or appends a new element
    ''' to a node that lacks one. It then sets File/Updated to the current time and saves the whole
    ''' document.
    ''' </summary>
    Private Sub WriteSettings(ByVal doc As XmlDocument, ByVal hive As String, ByVal element As String, ByVal value As String)
        Dim nodes As XmlNodeList
        Dim node As XmlNode
        Dim subelement As XmlElement
        Dim match As Boolean = False

        Try
            Me.xml = New XmlDocument
            Me.xml.Load(file)
            ' If no hive node exists, the value is not stored, yet Updated is still stamped and
            ' the file is saved.
            nodes = Me.xml.SelectNodes(String.Format("/{0}/{1}", "Settings", hive))

            For Each node In nodes
                For Each subelement In node.ChildNodes
                    ' In a single-line If, both statements after Then run only when the name
                    ' matches.
                    If subelement.Name = element Then subelement.InnerText = value : match = True
                Next
                If Not match Then
                    subelement = Me.xml.CreateElement(element)
                    subelement.InnerText = value
                    node.AppendChild(subelement)
                End If
                ' Reset for each hive node, so each node gets its own missing-element check.
                match = False
            Next

            'File Update date
            nodes = Me.xml.SelectNodes(String.Format("/{0}/{1}", "Settings", "File"))
            For Each node In nodes
                For Each subelement In node.ChildNodes
                    If subelement.Name = "Updated" Then subelement.InnerText = DateTime.Now
                Next
            Next

            Me.xml.Save(file)
            Me.xml = Nothing
        Catch ex As Exception
            ' Failures, including a missing file, are logged silently and the value is not saved.
            Err.Trap(ex, "Settings", "WriteSettings", True)
        End Try
    End Sub
#End Region

#Region " Functions "

#End Region

End Class
