' Stand-in for the DevExpress WinForms rich text editor (DevExpress.XtraRichEdit.RichEditControl) and
' the wait form (DevExpress.XtraWaitForm: WaitForm, ProgressPanel). The editor is a WinForms
' RichTextBox: Text and RtfText are its own; HtmlText keeps the HTML it was given while the text is
' not edited (shown as its text) and is written as simple paragraphs once the text changes, in a
' document whose head carries a Content-Type meta element, as an HTML export does. Its "HtmlText"
' bindings get every change at once, as the data editors' do.

Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraRichEdit

    Public Enum RichEditViewType
        PrintLayout
        Simple
    End Enum

    Public Class RichEditHtmlExportOptions
        Public Property EmbedImages As Boolean
    End Class

    Public Class RichEditExportOptions
        Private pHtml As New RichEditHtmlExportOptions

        Public ReadOnly Property Html As RichEditHtmlExportOptions
            Get
                Return pHtml
            End Get
        End Property
    End Class

    Public Class RichEditFieldOptions
        Public Property UseCurrentCultureDateTimeFormat As Boolean = True
    End Class

    Public Class RichEditMailMergeOptions
        Public Property KeepLastParagraph As Boolean = True
    End Class

    Public Class RichEditControlOptions
        Private pExport As New RichEditExportOptions
        Private pFields As New RichEditFieldOptions
        Private pMailMerge As New RichEditMailMergeOptions

        Public ReadOnly Property Export As RichEditExportOptions
            Get
                Return pExport
            End Get
        End Property

        Public ReadOnly Property Fields As RichEditFieldOptions
            Get
                Return pFields
            End Get
        End Property

        Public ReadOnly Property MailMerge As RichEditMailMergeOptions
            Get
                Return pMailMerge
            End Get
        End Property
    End Class

    ''' <summary>A rich text editor over a WinForms RichTextBox.</summary>
    Public Class RichEditControl
        Inherits Control
        Implements ISupportInitialize
        Private WithEvents pBox As New RichTextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.None}
        Private pHtml As String
        Private pSetting As Boolean
        Private pPushing As Boolean
        Private pOptions As New RichEditControlOptions

        Public Event HtmlTextChanged As EventHandler

        Public Sub New()
            Controls.Add(pBox)
            Size = New Size(200, 150)
        End Sub

        ''' <summary>
        ''' The view type is only stored and never read here, so the box looks the same in every
        ''' view, whereas DevExpress lays the text out as printed pages in PrintLayout and as one
        ''' continuous flow in Simple.
        ''' </summary>
        Public Property ActiveViewType As RichEditViewType = RichEditViewType.PrintLayout

        Public ReadOnly Property Options As RichEditControlOptions
            Get
                Return pOptions
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return pBox.ReadOnly
            End Get
            Set(value As Boolean)
                pBox.ReadOnly = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return pBox.Text
            End Get
            Set(value As String)
                SetContent(Sub() pBox.Text = If(value, ""))
                pHtml = Nothing
                Changed()
            End Set
        End Property

        Public Property RtfText As String
            Get
                Return pBox.Rtf
            End Get
            Set(value As String)
                SetContent(Sub()
                               Try
                                   pBox.Rtf = value
                               Catch ex As ArgumentException
                                   pBox.Text = If(value, "")
                               End Try
                           End Sub)
                pHtml = Nothing
                Changed()
            End Set
        End Property

        ''' <summary>The HTML given (while the text is unchanged), else the text as HTML paragraphs.</summary>
        <Bindable(True)>
        Public Property HtmlText As String
            Get
                If pHtml IsNot Nothing Then Return pHtml
                Return TextToHtml(pBox.Text)
            End Get
            Set(value As String)
                Dim v = If(value, "")
                SetContent(Sub() pBox.Text = HtmlToText(v))
                pHtml = v
                Changed()
            End Set
        End Property

        Private Sub SetContent(a As Action)
            pSetting = True
            Try
                a()
            Finally
                pSetting = False
            End Try
        End Sub

        Private Sub pBox_TextChanged(sender As Object, e As EventArgs) Handles pBox.TextChanged
            If pSetting Then Return
            pHtml = Nothing
            Changed()
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub Changed()
            RaiseEvent HtmlTextChanged(Me, EventArgs.Empty)
            If pPushing Then Return
            For Each b As Binding In DataBindings
                If b.DataSourceUpdateMode = DataSourceUpdateMode.Never Then Continue For
                Select Case b.PropertyName
                    Case "HtmlText" : XtraEditors.BaseEdit.PushBinding(b, HtmlText, pPushing)
                    Case "RtfText" : XtraEditors.BaseEdit.PushBinding(b, RtfText, pPushing)
                    Case "Text" : XtraEditors.BaseEdit.PushBinding(b, Text, pPushing)
                End Select
            Next
        End Sub

        Friend Shared Function HtmlToText(html As String) As String
            If String.IsNullOrEmpty(html) Then Return ""
            Dim s = Regex.Replace(html, "(?is)<(script|style|head)[^>]*>.*?</\1>", "")
            s = Regex.Replace(s, "(?i)<br\s*/?>", vbLf)
            s = Regex.Replace(s, "(?i)</(p|div|li|tr|h[1-6])>", vbLf)
            s = Regex.Replace(s, "<[^>]+>", "")
            s = Net.WebUtility.HtmlDecode(s)
            Return s.Replace(vbCrLf, vbLf).TrimEnd(ControlChars.Lf).Replace(vbLf, vbCrLf)
        End Function

        Friend Shared Function TextToHtml(text As String) As String
            If String.IsNullOrEmpty(text) Then Return ""
            Dim paras = text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
            Return "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body>" & String.Join("", paras.Select(Function(p) "<p>" & Net.WebUtility.HtmlEncode(p) & "</p>")) & "</body></html>"
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            pBox.Focus()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraWaitForm

    ''' <summary>A small borderless window showing that work is going on.</summary>
    Public Class WaitForm
        Inherits XtraEditors.XtraForm

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.CenterScreen
        End Sub

        Public Overridable Sub SetCaption(caption As String)
        End Sub

        Public Overridable Sub SetDescription(description As String)
        End Sub

        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

    ''' <summary>A caption and description beside a running progress mark.</summary>
    Public Class ProgressPanel
        Inherits Control
        Private pCaption As String = "Please Wait"
        Private pDescription As String = "Loading ..."
        Private WithEvents pAppearance As New AppearanceObject
        Private WithEvents pAppearanceCaption As New AppearanceObject
        Private WithEvents pAppearanceDescription As New AppearanceObject
        Private pTimer As New Timer With {.Interval = 100}
        Private pPhase As Integer

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            AddHandler pTimer.Tick, Sub()
                                        pPhase = (pPhase + 1) Mod 8
                                        Invalidate()
                                    End Sub
            Size = New Size(246, 66)
        End Sub

        Public Property Caption As String
            Get
                Return pCaption
            End Get
            Set(value As String)
                pCaption = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property Description As String
            Get
                Return pDescription
            End Get
            Set(value As String)
                pDescription = If(value, "")
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return pAppearance
            End Get
        End Property

        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return pAppearanceCaption
            End Get
        End Property

        Public ReadOnly Property AppearanceDescription As AppearanceObject
            Get
                Return pAppearanceDescription
            End Get
        End Property

        ''' <summary>
        ''' AutoHeight is stored but never read here, so the panel keeps whatever height it is
        ''' given, whereas in DevExpress it fits the panel's height to its content.
        ''' </summary>
        Public Property AutoHeight As Boolean
        Public Property ImageHorzOffset As Integer = 20
        Public Property ShowCaption As Boolean = True
        Public Property ShowDescription As Boolean = True

        Private Sub Appearance_Changed(sender As Object, e As EventArgs) Handles pAppearance.Changed, pAppearanceCaption.Changed, pAppearanceDescription.Changed
            If Not pAppearance.BackColor.IsEmpty Then BackColor = pAppearance.BackColor
            Invalidate()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            pTimer.Enabled = Visible
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim cx = ImageHorzOffset + 12, cy = Height \ 2
            For i = 0 To 7
                Dim a = i * Math.PI / 4
                Dim shade = If((i - pPhase + 8) Mod 8 = 0, Color.DimGray, Color.LightGray)
                Using b As New SolidBrush(shade)
                    g.FillEllipse(b, CSng(cx + 9 * Math.Cos(a) - 2.5), CSng(cy + 9 * Math.Sin(a) - 2.5), 5, 5)
                End Using
            Next
            Dim x = cx + 22
            Dim capFont = If(pAppearanceCaption.Font, Font)
            Dim descFont = If(pAppearanceDescription.Font, Font)
            If ShowCaption Then TextRenderer.DrawText(g, pCaption, capFont, New Point(x, cy - capFont.Height), If(pAppearanceCaption.ForeColor.IsEmpty, ForeColor, pAppearanceCaption.ForeColor))
            If ShowDescription Then TextRenderer.DrawText(g, pDescription, descFont, New Point(x, cy + 2), If(pAppearanceDescription.ForeColor.IsEmpty, ForeColor, pAppearanceDescription.ForeColor))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then pTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
