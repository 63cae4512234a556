''' <summary>
''' Parses XML text held in a new Model's Update_ fields. GetAnnouncement returns announcement text,
''' and GetUpdate copies a url and version into a fresh Model_Update. Each call replaces the shared
''' doc field.
''' </summary>
Public Class Network

    Public Class Updater

        Private doc As Xml.XmlDocument
        Private main_node As Xml.XmlNode
        Public Function GetAnnouncement() As String
            Me.doc = New Xml.XmlDocument
            ' The whole message field must be one XML document with a message root and a message
            ' child. If that node is missing, SelectSingleNode returns Nothing and InnerText
            ' throws.
            Me.doc.LoadXml(New Model().Update_.message)
            Return Me.doc.SelectSingleNode("message/message").InnerText
        End Function
        Public Function GetUpdate() As Model_Update
            Me.doc = New Xml.XmlDocument
            ' Here the url field holds the XML. It needs an update root with url and version
            ' children, whose inner text is copied as plain strings.
            Me.doc.LoadXml(New Model().Update_.url)
            Dim update_ As New Model_Update
            update_.url = Me.doc.SelectSingleNode("update/url").InnerText
            update_.version = Me.doc.SelectSingleNode("update/version").InnerText
            Return update_
        End Function
    End Class
End Class
