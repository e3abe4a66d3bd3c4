' Stand-ins for two HTML editor controls that no registry serves: Microsoft.ConsultingServices.HtmlEditor's
' HtmlEditorControl and the AxrmpHTML ActiveX editor. Each keeps the HTML in a text box where the user edits it.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Microsoft.ConsultingServices.HtmlEditor
    Public Class HtmlEditorControl
        Inherits UserControl
        Private ReadOnly myBox As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .AcceptsReturn = True}
        Public ToolbarDock As DockStyle
        Public EnableVisualStyles As Boolean

        Public Sub New()
            Controls.Add(myBox)
        End Sub

        Public Property InnerHtml() As String
            Get
                Return myBox.Text
            End Get
            Set(ByVal value As String)
                myBox.Text = value
            End Set
        End Property

        ''' <summary>The text without its tags; set, it becomes the HTML-encoded content.</summary>
        Public Property InnerText() As String
            Get
                Return Net.WebUtility.HtmlDecode(Regex.Replace(myBox.Text, "<[^>]*>", ""))
            End Get
            Set(ByVal value As String)
                myBox.Text = Net.WebUtility.HtmlEncode(If(value, ""))
            End Set
        End Property

        Public ReadOnly Property DocumentHtml() As String
            Get
                Return "<html><body>" & myBox.Text & "</body></html>"
            End Get
        End Property

        ''' <summary>Set, it replaces the selection (or inserts at the caret).</summary>
        Public Property SelectedHtml() As String
            Get
                Return myBox.SelectedText
            End Get
            Set(ByVal value As String)
                myBox.SelectedText = value
            End Set
        End Property
    End Class
End Namespace

Namespace AxrmpHTML
    Public Class AxHTMLed
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly myBox As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .AcceptsReturn = True}
        Public OcxState As AxHost.State
        Public ContainingControl As ContainerControl

        Public Sub New()
            Controls.Add(myBox)
        End Sub

        Public Property DocumentHTML() As String
            Get
                Return myBox.Text
            End Get
            Set(ByVal value As String)
                myBox.Text = value
            End Set
        End Property

        ''' <summary>The document's text without its tags.</summary>
        Public ReadOnly Property DocumentText() As String
            Get
                Return Net.WebUtility.HtmlDecode(Regex.Replace(myBox.Text, "<[^>]*>", ""))
            End Get
        End Property

        ''' <summary>The document object: DOM.body.innerText is the document's text.</summary>
        Public ReadOnly Property DOM() As Object
            Get
                Return New With {.body = New With {.innerText = DocumentText}}
            End Get
        End Property

        Public Sub Open_document(ByVal fileName As String, ByVal asHtml As Boolean)
            myBox.Text = File.ReadAllText(fileName)
        End Sub

        Public Sub Save_document(ByVal fileName As String, ByVal asHtml As Boolean)
            File.WriteAllText(fileName, myBox.Text)
        End Sub

        Public Sub setLicenceKey(ByVal key As String)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
