' Stand-in for ComponentOne's C1Editor, which can't be had here: not the XHTML editor itself, only an
' editable multi-line text box that shows the document's XHTML source.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Xml

Public Class C1Editor
    Inherits TextBox
    Implements ISupportInitialize

    Private _document As New XmlDocument()
    Private _showing As Boolean

    Public Event DocumentChanged As EventHandler

    Public Sub New()
        Multiline = True
        ScrollBars = ScrollBars.Both
    End Sub

    Public ReadOnly Property Document As XmlDocument
        Get
            Return _document
        End Get
    End Property

    Public Property Xml As String
        Get
            Return _document.OuterXml
        End Get
        Set(ByVal value As String)
            LoadDocument(value)
        End Set
    End Property

    ' An edit in the view that parses becomes the new document; one that doesn't parse yet leaves the last one.
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        If _showing Then Return
        Try
            LoadDocument(Text)
        Catch ex As XmlException
        End Try
    End Sub

    Private Sub LoadDocument(ByVal markup As String)
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.LoadXml(markup)
        _document = doc
        RaiseEvent DocumentChanged(Me, EventArgs.Empty)
        ' Show the document as the handlers left it.
        Dim markupNow = doc.OuterXml
        If Text <> markupNow Then
            Dim caret = SelectionStart
            _showing = True
            Text = markupNow
            _showing = False
            SelectionStart = Math.Min(caret, TextLength)
        End If
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
