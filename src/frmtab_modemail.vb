Imports System.Linq
Imports System.Net
Imports System.IO
Imports System.Convert

Public Class frmtab_modemail
    Sub New()
        InitializeComponent()
    End Sub
    Private Sub C1Editor1_DocumentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles c1editor.DocumentChanged
        ConvertAllImagesToBase64(c1editor.Document)
    End Sub
    Private Sub ConvertAllImagesToBase64(ByVal doc As Xml.XmlDocument)
        ' Only img elements whose src is not already a data URI are picked, so images embedded on
        ' an earlier change are not read again.
        For Each img As Xml.XmlNode In From x As Xml.XmlNode In doc.SelectNodes("//*") Where x.Name = "img" AndAlso x.Attributes("src") IsNot Nothing AndAlso Not x.Attributes("src").Value.Contains("data:image")
            Dim src = img.Attributes("src").Value
            Dim bytes As Byte() = Nothing

            ' Any src without "://" counts as a path relative to the folder of the document's BaseURI.
            If src.Contains("://") Then
                ' seems to be a url 
                Dim url = New Uri(src)
                Using client As WebClient = New WebClient()
                    Try
                        bytes = client.DownloadData(url)
                    Catch ex As WebException
                    End Try
                End Using
            Else
                ' a file path, get the absolute path using the folder of the saved document (its BaseURI is the file's URI)
                src = Path.Combine(If(doc.BaseURI = "", "", Path.GetDirectoryName(New Uri(doc.BaseURI).LocalPath)), src)
                If (File.Exists(src)) Then
                    bytes = File.ReadAllBytes(src)
                End If
            End If

            ' A missing file or a failed download leaves src unchanged, so that image is retried on the next document
            ' change.
            If bytes IsNot Nothing Then
                Dim base64imageRepresentation = ToBase64String(bytes)
                MsgBox(base64imageRepresentation)
                img.Attributes("src").Value = "data:image/jpg;base64," & base64imageRepresentation
            End If

        Next

    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        MsgBox(c1editor.Xml)
    End Sub
End Class
