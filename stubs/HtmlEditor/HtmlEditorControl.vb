' Stand-in for the HTML editor control of the message body, which is not to be had here. It keeps
' the body as HTML and lets the user edit the body's HTML source as plain text in a TextBox. It
' holds only the members that CysaNo calls.
Namespace Microsoft.ConsultingServices.HtmlEditor

    Public Class HtmlEditorControl
        Inherits UserControl

        Private Const DOCUMENT_START As String = "<html><head></head><body contentEditable=true>"
        Private Const DOCUMENT_END As String = "</body></html>"

        ''' <summary>
        ''' Holds the HTML source of the body, the part between the body tags.
        ''' </summary>
        Private WithEvents Editor As TextBox

        ' Text still to be printed while DocumentPrint runs.
        Private m_strPrintText As String

        Public Sub New()
            Editor = New TextBox()
            Editor.Multiline = True
            Editor.ScrollBars = ScrollBars.Vertical
            Editor.AcceptsReturn = True
            Editor.AcceptsTab = True
            Editor.Dock = DockStyle.Fill
            Editor.Font = Font
            Editor.BackColor = BackColor
            Controls.Add(Editor)
        End Sub

        ''' <summary>
        ''' The body's text without tags. A br tag and the end of a paragraph or div read as a line
        ''' break, and entities are decoded. Setting it replaces the body with the text, encoded, its
        ''' line breaks written as br tags.
        ''' </summary>
        Public Property InnerText() As String
            Get
                Dim strText As String = Editor.Text
                strText = Regex.Replace(strText, "<br\s*/?>|</p\s*>|</div\s*>", vbCrLf, RegexOptions.IgnoreCase)
                strText = Regex.Replace(strText, "<[^>]*>", "")
                Return WebUtility.HtmlDecode(strText)
            End Get
            Set(ByVal Value As String)
                Dim strHtml As String = WebUtility.HtmlEncode(If(Value, ""))
                strHtml = strHtml.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>").Replace(vbCr, "<br>")
                Editor.Text = strHtml
            End Set
        End Property

        ''' <summary>
        ''' The whole document. SendListMail removes " contentEditable=true" from it before sending.
        ''' </summary>
        Public ReadOnly Property DocumentHtml() As String
            Get
                Return DOCUMENT_START & Editor.Text & DOCUMENT_END
            End Get
        End Property

        ''' <summary>
        ''' Inserts HTML at the caret in place of the selection.
        ''' </summary>
        Public WriteOnly Property SelectedHtml() As String
            Set(ByVal Value As String)
                Editor.SelectedText = Value
            End Set
        End Property

        ''' <summary>
        ''' Inserts a merge field such as [FirstName] at the caret in place of the selection.
        ''' </summary>
        Public Sub AddMergeField(ByVal Field As String)
            Editor.SelectedText = WebUtility.HtmlEncode(Field)
        End Sub

        ''' <summary>
        ''' Makes the part of an HTML file between its body tags the message, or the whole file when
        ''' it has no body tag.
        ''' </summary>
        Public Sub LoadFromFile(ByVal Path As String)
            Dim strHtml As String = File.ReadAllText(Path)
            Dim objBodyStart As Match = Regex.Match(strHtml, "<body[^>]*>", RegexOptions.IgnoreCase)
            If objBodyStart.Success Then
                Dim intStart As Integer = objBodyStart.Index + objBodyStart.Length
                Dim intEnd As Integer = strHtml.LastIndexOf("</body>", StringComparison.OrdinalIgnoreCase)
                If intEnd < intStart Then intEnd = strHtml.Length
                strHtml = strHtml.Substring(intStart, intEnd - intStart)
            End If
            Editor.Text = strHtml
        End Sub

        ''' <summary>
        ''' Writes the whole document (DocumentHtml) to an HTML file.
        ''' </summary>
        Public Sub SaveFile(ByVal Path As String)
            File.WriteAllText(Path, DocumentHtml)
        End Sub

        ''' <summary>
        ''' Prints the message's text in the control's font, after the user picks a printer.
        ''' </summary>
        Public Sub DocumentPrint()
            Using objDocument As New PrintDocument(), objDialog As New PrintDialog()
                objDialog.Document = objDocument
                If objDialog.ShowDialog() = DialogResult.OK Then
                    AddHandler objDocument.PrintPage, AddressOf PrintPage
                    m_strPrintText = InnerText
                    objDocument.Print()
                End If
            End Using
        End Sub

        ' Draws as much of the remaining text as fits inside the margins, wrapped to their width.
        ' The page is drawn in points, as Mono measures text in hundredths of an inch (the default)
        ' smaller than it draws it; the margins, in hundredths of an inch, are converted.
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim intChars As Integer
            Dim intLines As Integer
            Dim objMargins As Rectangle = e.MarginBounds
            Dim objArea As New RectangleF(objMargins.X * 0.72F, objMargins.Y * 0.72F, objMargins.Width * 0.72F, objMargins.Height * 0.72F)
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.MeasureString(m_strPrintText, Font, objArea.Size, StringFormat.GenericTypographic, intChars, intLines)
            e.Graphics.DrawString(m_strPrintText, Font, Brushes.Black, objArea, StringFormat.GenericTypographic)
            ' A page that takes no text ends the printing rather than looping.
            If intChars = 0 Then intChars = m_strPrintText.Length
            m_strPrintText = m_strPrintText.Substring(intChars)
            e.HasMorePages = m_strPrintText.Length > 0
        End Sub

        Public Sub TextCopy()
            Editor.Copy()
        End Sub

        Public Sub TextCut()
            Editor.Cut()
        End Sub

        Public Sub TextPaste()
            Editor.Paste()
        End Sub

        ''' <summary>
        ''' Deletes the selection without copying it.
        ''' </summary>
        Public Sub TextDelete()
            Editor.SelectedText = ""
        End Sub

        Public Sub TextSelectAll()
            Editor.SelectAll()
        End Sub

        ' Any change to the body, by the user or by a member above, is raised as the control's own
        ' TextChanged.
        Private Sub Editor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Editor.TextChanged
            OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            Editor.Font = Font
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Editor.BackColor = BackColor
        End Sub

    End Class

End Namespace
