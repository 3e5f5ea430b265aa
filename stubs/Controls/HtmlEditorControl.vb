' Stand-in for Microsoft.ConsultingServices.HtmlEditor, an HTML editor control that no registry serves
' (README): the HTML is edited as text in a text box, with a WebBrowser preview of it beneath, and a
' small toolbar that marks up the selected text. InnerHtml gives back what was set or typed.
Imports System.Drawing
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Microsoft.ConsultingServices.HtmlEditor

    Public Enum NavigateActionOption
        None = 0
    End Enum

    Public Enum DisplayScrollBarOption
        Auto = 0
    End Enum

    Public Class HtmlEditorControl
        Inherits UserControl

        Private WithEvents m_Source As New TextBox
        Private WithEvents m_Preview As New WebBrowser
        Private m_Toolbar As New ToolStrip
        Private m_Split As New SplitContainer

        ' Links in the preview are never followed (NavigateActionOption.None); the preview always scrolls as needed.
        Public Property NavigateAction As NavigateActionOption = NavigateActionOption.None
        Public Property ScrollBars As DisplayScrollBarOption = DisplayScrollBarOption.Auto

        Public Sub New()
            m_Source.Multiline = True
            m_Source.ScrollBars = Windows.Forms.ScrollBars.Both
            m_Source.WordWrap = False
            m_Source.AcceptsTab = True
            m_Source.Dock = DockStyle.Fill
            m_Preview.Dock = DockStyle.Fill
            m_Preview.ScrollBarsEnabled = True
            m_Split.Orientation = Orientation.Horizontal
            m_Split.Dock = DockStyle.Fill
            m_Split.Panel1.Controls.Add(m_Source)
            m_Split.Panel2.Controls.Add(m_Preview)
            m_Toolbar.GripStyle = ToolStripGripStyle.Hidden
            m_Toolbar.Items.Add("B", Nothing, Sub() Wrap("<b>", "</b>"))
            m_Toolbar.Items.Add("I", Nothing, Sub() Wrap("<i>", "</i>"))
            m_Toolbar.Items.Add("A+", Nothing, Sub() FormatFontIncrease())
            Controls.Add(m_Split)
            Controls.Add(m_Toolbar)
            Size = New Size(300, 200)
        End Sub

        Public Property InnerHtml() As String
            Get
                Return m_Source.Text
            End Get
            Set(ByVal value As String)
                m_Source.Text = If(value, "")
                ShowPreview()
            End Set
        End Property

        ''' <summary>The text of the HTML without its tags; setting it makes the HTML that shows that text.</summary>
        Public Property InnerText() As String
            Get
                Return WebUtility.HtmlDecode(Regex.Replace(m_Source.Text, "<[^>]*>", ""))
            End Get
            Set(ByVal value As String)
                InnerHtml = WebUtility.HtmlEncode(If(value, ""))
            End Set
        End Property

        Public Property ToolbarVisible() As Boolean
            Get
                Return m_Toolbar.Visible
            End Get
            Set(ByVal value As Boolean)
                m_Toolbar.Visible = value
            End Set
        End Property

        Public Property ToolbarDock() As DockStyle
            Get
                Return m_Toolbar.Dock
            End Get
            Set(ByVal value As DockStyle)
                m_Toolbar.Dock = value
            End Set
        End Property

        Public Property [ReadOnly]() As Boolean
            Get
                Return m_Source.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                m_Source.ReadOnly = value
                m_Toolbar.Enabled = Not value
            End Set
        End Property

        ''' <summary>Makes the selected text bigger.</summary>
        Public Sub FormatFontIncrease()
            Wrap("<big>", "</big>")
        End Sub

        Private Sub Wrap(ByVal before As String, ByVal after As String)
            If m_Source.ReadOnly Then Exit Sub
            m_Source.SelectedText = before & m_Source.SelectedText & after
            ShowPreview()
        End Sub

        Private Sub ShowPreview()
            m_Preview.DocumentText = m_Source.Text
        End Sub

        Private Sub m_Source_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles m_Source.Leave
            ShowPreview()
        End Sub

        Private Sub m_Preview_Navigating(ByVal sender As Object, ByVal e As WebBrowserNavigatingEventArgs) Handles m_Preview.Navigating
            If e.Url IsNot Nothing AndAlso e.Url.ToString <> "about:blank" Then e.Cancel = True
        End Sub

    End Class

End Namespace
