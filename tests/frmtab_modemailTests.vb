Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports C1.Win.C1Editor
Imports testec1editorx1
Imports Xunit

Public Class frmtab_modemailTests
    ''' <summary>
    ''' Needed because the startup class, its MainForm and the message box's text field are all
    ''' non-public.
    ''' </summary>
    Private Const Flags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' Creates the window as the program's start does, through My.MyApplication.OnCreateMainForm.
    Private Shared Function StartForm() As frmtab_modemail
        ' The True argument lets Activator use the non-public constructor of the generated
        ' My.MyApplication.
        Dim app = Activator.CreateInstance(GetType(frmtab_modemail).Assembly.GetType("testec1editorx1.My.MyApplication"), True)
        ' OnCreateMainForm is what assigns MainForm, so it must run before MainForm is read.
        app.GetType().GetMethod("OnCreateMainForm", Flags).Invoke(app, Nothing)
        Dim form = CType(app.GetType().GetProperty("MainForm", Flags).GetValue(app), frmtab_modemail)
        form.Show()
        Return form
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        ' The search goes through all nested controls; if no control has the name, indexing the
        ' empty result throws and the test fails.
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Runs the action, closing every message box it shows, and returns their texts.
    Private Shared Function MessageBoxesOf(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' The matches are copied with ToList first, because closing a form changes
                    ' Application.OpenForms during the loop.
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", Flags).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            ' The action runs on this thread; a modal message box runs its own message loop, so
            ' the timer's ticks still fire and close it.
            action()
        End Using
        Return texts
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithTheDesignersDocument()
        Using form = StartForm()
            Assert.Equal("Tabela de Modelos de Emails", form.Text)
            Assert.Equal("Tabela", Find(form, "TabPage1").Text)
            Dim editor = CType(Find(form, "c1editor"), C1Editor)
            Assert.Equal("<html xmlns=""http://www.w3.org/1999/xhtml""><head><title></title></head><body></body></html>", editor.Xml)
            Assert.Same(editor, CType(Find(form, "C1EditorToolStripStyle2"), ToolStrips.C1EditorToolStripStyle).Editor)
        End Using
    End Sub

    <Fact>
    Public Sub DocumentChangeEmbedsPathsAndUrlsAndRetriesOnlyMissingFilesAndFailedDownloads()
        ' A fresh temporary folder becomes the current directory, so the relative b.jpg and d.jpg
        ' resolve there.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim current = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            File.WriteAllBytes("a.jpg", {1, 2, 3})
            File.WriteAllBytes("b.jpg", {4, 5, 6})
            File.WriteAllBytes("c.jpg", {7, 8, 9})
            ' Were a data URI read as a path, it would find this file.
            File.WriteAllBytes(Directory.CreateDirectory("data:image").FullName & "/jpg;base64,AQ==", {0})
            Using form = StartForm()
                Dim editor = CType(Find(form, "c1editor"), C1Editor)
                Dim boxes = MessageBoxesOf(Sub() editor.Xml = "<html><body><img src=""" & Path.Combine(folder, "a.jpg") & """/><img src=""b.jpg""/>" &
                    "<img src=""" & New Uri(Path.Combine(folder, "c.jpg")).AbsoluteUri & """/><img src=""d.jpg""/><img src=""data:image/jpg;base64,AQ==""/><img src=""file:///nowhere/e.jpg""/></body></html>")
                ' One box for each file actually read: the absolute path, the relative b.jpg and
                ' the file URI, each showing its bytes in Base64; the missing d.jpg, the data URI
                ' and the unreachable file URI give none.
                Assert.Equal({"AQID", "BAUG", "BwgJ"}, boxes)
                ' Sources that could not be read stay as written; the XML writer adds a space
                ' before each "/>".
                Assert.Equal("<html><body><img src=""data:image/jpg;base64,AQID"" /><img src=""data:image/jpg;base64,BAUG"" />" &
                    "<img src=""data:image/jpg;base64,BwgJ"" /><img src=""d.jpg"" /><img src=""data:image/jpg;base64,AQ=="" /><img src=""file:///nowhere/e.jpg"" /></body></html>", editor.Xml)

                ' On the next change only the file that was missing is read.
                File.WriteAllBytes("d.jpg", {10, 11, 12})
                ' Setting Xml to itself reloads and raises DocumentChanged again; sources that are
                ' already data URIs are not read, so only the new d.jpg shows a box.
                Assert.Equal({"CgsM"}, MessageBoxesOf(Sub() editor.Xml = editor.Xml))
                Assert.Contains("<img src=""data:image/jpg;base64,CgsM"" />", editor.Xml)

                ' A document loaded from a saved file reads its relative paths from that file's folder.
                Directory.CreateDirectory("saved")
                File.WriteAllBytes("saved/f.jpg", {13, 14, 15})
                File.WriteAllText("saved/page.htm", "<html><body><img src=""f.jpg""/></body></html>")
                Dim saved As New Xml.XmlDocument()
                saved.Load(Path.Combine(folder, "saved/page.htm"))
                ' saved/f.jpg is not beside the current directory, so the box proves the path was
                ' resolved from the location saved.Load recorded.
                Assert.Equal({"DQ4P"}, MessageBoxesOf(Sub() form.GetType().GetMethod("ConvertAllImagesToBase64", Flags).Invoke(form, {saved})))
                Assert.Equal("<html><body><img src=""data:image/jpg;base64,DQ4P"" /></body></html>", saved.OuterXml)
            End Using
        Finally
            ' Restored first, so the folder is no longer the current directory when it is deleted.
            Environment.CurrentDirectory = current
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Button1ShowsTheCurrentXmlWithEmbeddedImages()
        Dim image = Path.GetTempFileName()
        File.WriteAllBytes(image, {1, 2, 3})
        Using form = StartForm()
            Dim editor = CType(Find(form, "c1editor"), C1Editor)
            ' The boxes from embedding the image on load are discarded; only Button1's box is
            ' checked.
            MessageBoxesOf(Sub() editor.Xml = "<html><body><img src=""" & image & """/></body></html>")
            Assert.Equal({"<html><body><img src=""data:image/jpg;base64,AQID"" /></body></html>"},
                         MessageBoxesOf(Sub() CType(Find(form, "Button1"), Button).PerformClick()))
        End Using
        File.Delete(image)
    End Sub
End Class
