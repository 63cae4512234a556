' Keeps a list of programs in proclist.xml under the local application data folder and acts on it.
' Each entry is a process element with filename, type (open or close) and active children.
' CloseProcesses kills running programs whose main module path matches an active close entry, and
' OpenProcesses starts the active open entries. The other subs add, remove, toggle and list
' entries. Every sub first writes an empty proclist document if the file is missing and then
' reloads it, so no list is cached between calls and each edit goes straight to disk.
Imports System.Xml
Imports System.IO
Imports System.Diagnostics
Imports Microsoft.Win32
Imports ObnoVik.API

Namespace ProcManagement
Module modProcManagement
    ''' <summary>
    ''' Defaults to False, so CloseProcesses and OpenProcesses return at once until a caller sets it
    ''' to True.
    ''' </summary>
    Public is_premium As Boolean = False
    Sub CloseProcesses()
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If Not is_premium Then Exit Sub

        ' Seeds the file with an empty proclist root so that the Load and SelectSingleNode below
        ' find a root node. The same block opens every sub.
        If File.Exists(appdata & "\proclist.xml") = False Then
            Dim tsw As IO.StreamWriter
            Dim str As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?><proclist></proclist>"
            tsw = IO.File.CreateText(appdata & "\proclist.xml")
            tsw.WriteLine(str)
            tsw.Flush()
            tsw.Close()
            tsw.Dispose()
        End If

        ' Gathers the paths of active close entries first, so the running processes are walked
        ' only once against that list.
        Dim al As New ArrayList

        Dim xmlDoc = New XmlDocument() 'xmldoc var
        xmlDoc.Load(appdata & "\proclist.xml") 'load the string into the xml doc
        Dim nodes = xmlDoc.SelectSingleNode("/proclist") 'get the start node

        ' Each child is expected to contain filename, type and active elements, because
        ' SelectSingleNode returns Nothing for a missing one.
        For Each p As XmlNode In nodes.ChildNodes
            Dim exe As String = p.SelectSingleNode("filename").InnerText
            Dim type As String = p.SelectSingleNode("type").InnerText
            Dim active As String = p.SelectSingleNode("active").InnerText
            If type = "close" Then
                If active = "true" Then
                    al.Add(exe)
                End If
            End If
        Next

        Dim pl() As Process = Process.GetProcesses
        For Each p As Process In pl
            For Each i As String In al
                ' MainModule throws for processes whose modules cannot be read, so those processes
                ' are skipped silently. A match is an exact, case-sensitive comparison of full
                ' paths: a stored C:\App\x.exe does not match c:\app\x.exe.
                Try
                    If p.MainModule.FileName = i Then p.Kill()
                Catch ex As Exception
                End Try
            Next
        Next

    End Sub

    Sub OpenProcesses()
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If Not is_premium Then Exit Sub
        If File.Exists(appdata & "\proclist.xml") = False Then
            Dim tsw As IO.StreamWriter
            Dim str As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?><proclist></proclist>"
            tsw = IO.File.CreateText(appdata & "\proclist.xml")
            tsw.WriteLine(str)
            tsw.Flush()
            tsw.Close()
            tsw.Dispose()
        End If

        ' Besides the local flag, premium status is checked again against the remote API with
        ' cs.username, so an unreachable API also stops programs from being opened.
        If Not modAPI.is_premium(cs.username) Then Exit Sub

        Dim xmlDoc = New XmlDocument() 'xmldoc var
        xmlDoc.Load(appdata & "\proclist.xml") 'load the string into the xml doc
        Dim nodes = xmlDoc.SelectSingleNode("/proclist") 'get the start node

        For Each p As XmlNode In nodes.ChildNodes
            Dim exe As String = p.SelectSingleNode("filename").InnerText
            Dim type As String = p.SelectSingleNode("type").InnerText
            Dim active As String = p.SelectSingleNode("active").InnerText
            If type = "open" Then
                If active = "true" Then
                    Try
                        ' Shell starts the stored path in a normal focused window without waiting
                        ' for it, so entries launch one after another. A path that fails to start
                        ' is skipped.
                        Shell(exe, AppWinStyle.NormalFocus, False)
                    Catch ex As Exception
                    End Try
                End If
            End If
        Next
    End Sub

    Sub AddProcess(ByVal path As String, ByVal type As String)
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If File.Exists(appdata & "\proclist.xml") = False Then
            Dim tsw As IO.StreamWriter
            Dim str As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?><proclist></proclist>"
            tsw = IO.File.CreateText(appdata & "\proclist.xml")
            tsw.WriteLine(str)
            tsw.Flush()
            tsw.Close()
            tsw.Dispose()
        End If

        Dim xmlDoc = New XmlDocument() 'xmldoc var
        xmlDoc.Load(appdata & "\proclist.xml") 'load the string into the xml doc
        Dim nodes = xmlDoc.SelectSingleNode("/proclist") 'get the start node
        ' The new entry is appended as text to the existing inner XML and parsed back in.
        ' SecurityElement.Escape turns characters such as & and < into entities, so a path like
        ' C:\A&B\x.exe stays valid XML. Duplicates are not checked, so the same path can be added
        ' twice.
        Dim strr As String = nodes.InnerXml
        strr &= "<process><filename>" & System.Security.SecurityElement.Escape(path) & "</filename><type>" & System.Security.SecurityElement.Escape(type) & "</type><active>true</active></process>"
        nodes.InnerXml = strr
        xmlDoc.Save(appdata & "\proclist.xml")

    End Sub

    Sub RemoveProcess(ByVal path As String)
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If File.Exists(appdata & "\proclist.xml") = False Then
            Dim tsw As IO.StreamWriter
            Dim str As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?><proclist></proclist>"
            tsw = IO.File.CreateText(appdata & "\proclist.xml")
            tsw.WriteLine(str)
            tsw.Flush()
            tsw.Close()
            tsw.Dispose()
        End If

        Dim xmlDoc = New XmlDocument() 'xmldoc var
        xmlDoc.Load(appdata & "\proclist.xml") 'load the string into the xml doc
        Dim nodes = xmlDoc.SelectSingleNode("/proclist") 'get the start node

        ' Only the first entry whose filename matches exactly is removed and saved. Returning at
        ' once also stops the For Each from going on over the collection it just changed. A path
        ' with no match leaves the file as it was.
        For Each p As XmlNode In nodes.ChildNodes
            Dim exe As String = p.SelectSingleNode("filename").InnerText
            If exe = path Then
                nodes.RemoveChild(p)
                xmlDoc.Save(appdata & "\proclist.xml")
                Return
            End If
        Next
    End Sub

    Sub ChangeActiveStatus(ByVal path As String, ByVal checked As Boolean)
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If File.Exists(appdata & "\proclist.xml") = False Then
            Dim tsw As IO.StreamWriter
            Dim str As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?><proclist></proclist>"
            tsw = IO.File.CreateText(appdata & "\proclist.xml")
            tsw.WriteLine(str)
            tsw.Flush()
            tsw.Close()
            tsw.Dispose()
        End If

        Dim xmlDoc = New XmlDocument() 'xmldoc var
        xmlDoc.Load(appdata & "\proclist.xml") 'load the string into the xml doc
        Dim nodes = xmlDoc.SelectSingleNode("/proclist") 'get the start node

        For Each p As XmlNode In nodes.ChildNodes
            Dim exe As String = p.SelectSingleNode("filename").InnerText
            If exe = path Then
                ' Only the active child of the first matching entry is rewritten, as true or
                ' false; filename and type stay unchanged.
                p.SelectSingleNode("active").InnerText = IIf(checked, "true", "false")
                xmlDoc.Save(appdata & "\proclist.xml")
                Return
            End If
        Next
    End Sub

    Sub PopulateControls(ByVal lv As ListView)
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If File.Exists(appdata & "\proclist.xml") = False Then
            Dim tsw As IO.StreamWriter
            Dim str As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?><proclist></proclist>"
            tsw = IO.File.CreateText(appdata & "\proclist.xml")
            tsw.WriteLine(str)
            tsw.Flush()
            tsw.Close()
            tsw.Dispose()
        End If

        Dim xmlDoc = New XmlDocument() 'xmldoc var
        xmlDoc.Load(appdata & "\proclist.xml") 'load the string into the xml doc
        Dim nodes = xmlDoc.SelectSingleNode("/proclist") 'get the start node

        ' The ListView is cleared and rebuilt from the file on every call, so it always shows what
        ' is on disk.
        lv.Items.Clear()
        For Each p As XmlNode In nodes.ChildNodes
            Dim active As String = p.SelectSingleNode("active").InnerText
            Dim exe As String = p.SelectSingleNode("filename").InnerText
            Dim type As String = p.SelectSingleNode("type").InnerText
            Dim li As New ListViewItem
            li.Text = exe
            ' Expects lv to have at least two groups: index 0 for open entries and index 1 for
            ' close entries. Any other type leaves the item ungrouped.
            If type = "close" Then
                li.Group = lv.Groups(1)
            ElseIf type = "open" Then
                li.Group = lv.Groups(0)
            End If
            If active = "true" Then
                li.Checked = True
            End If
            lv.Items.Add(li)
        Next

    End Sub
End Module
End Namespace
