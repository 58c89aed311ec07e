''' <summary>
''' Runs each test's body on one thread that owns the program's windows, as the program's own
''' message loop does. The first call opens the main window, so the trial check in frmMain_Load
''' runs before any test, as a first start. The README's test command gives the run a fresh $HOME.
''' </summary>
Friend Module Ui
    Private m_Marshal As Control
    Private ReadOnly m_Ready As New Threading.ManualResetEvent(False)

    ''' <summary>The texts of the message boxes that Answer closed, in order.</summary>
    Public Messages As New List(Of String)

    Public ReadOnly Property Main As frmMain
        Get
            Return MyProject.Forms.frmMain
        End Get
    End Property

    Public Sub Run(ByVal Body As Action)
        If m_Marshal Is Nothing Then Start()
        Dim Failure As Exception = Nothing
        m_Marshal.Invoke(New MethodInvoker(Sub()
                                               Try
                                                   Body()
                                               Catch ex As Exception
                                                   Failure = ex
                                               End Try
                                           End Sub))
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    Private Sub Start()
        Dim UiThread As New Threading.Thread(Sub()
                                                 m_Marshal = New Control()
                                                 m_Marshal.CreateControl()
                                                 m_Ready.Set()
                                                 Application.Run()
                                             End Sub)
        UiThread.IsBackground = True
        UiThread.SetApartmentState(Threading.ApartmentState.STA)
        UiThread.Start()
        m_Ready.WaitOne()
        m_Marshal.Invoke(New MethodInvoker(Sub() Main.Show()))
    End Sub

    ''' <summary>
    ''' Runs Body as a user at the screen: each message box it shows is closed with Reply, and
    ''' each other modal dialog is handed once to OnDialog, which fills it in and clicks its buttons.
    ''' </summary>
    Public Sub Answer(ByVal Body As Action, Optional ByVal Reply As DialogResult = DialogResult.OK, Optional ByVal OnDialog As Action(Of Form) = Nothing)
        Dim Seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim DialogFailure As Exception = Nothing
        Dim Watch As New Timer With {.Interval = 100}
        AddHandler Watch.Tick, Sub()
                                   For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Box.GetType().Name = "MessageBoxForm" Then
                                           Dim TextField = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           Messages.Add(If(TextField Is Nothing, Box.Text, CStr(TextField.GetValue(Box))))
                                           Box.DialogResult = Reply
                                       ElseIf Box.Visible AndAlso Box.Modal AndAlso Seen.Add(Box) AndAlso OnDialog IsNot Nothing Then
                                           Dim Dialog As Form = Box
                                           Box.BeginInvoke(New MethodInvoker(Sub()
                                                                                 Try
                                                                                     OnDialog(Dialog)
                                                                                 Catch ex As Exception
                                                                                     DialogFailure = ex
                                                                                     Dialog.Close()
                                                                                 End Try
                                                                             End Sub))
                                       End If
                                   Next
                               End Sub
        Messages.Clear()
        Watch.Start()
        Try
            Body()
        Finally
            Watch.Dispose()
        End Try
        If DialogFailure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(DialogFailure).Throw()
    End Sub

    ''' <summary>Starts an empty, unchanged contact list, as File > New does, then adds Addresses.</summary>
    Public Sub NewList(ParamArray Addresses As String())
        m_blnListDirty = False
        Main.mnuNew_Click(Main.mnuNew, EventArgs.Empty)
        For Each Address As String In Addresses
            AddContact(Address)
        Next
    End Sub

    ''' <summary>Selects the grid's rows at Indexes, with the grid focused, as a user's clicks do.</summary>
    Public Sub SelectRows(ParamArray Indexes As Integer())
        Main.ActiveControl = Main.grdContacts
        Main.grdContacts.ClearSelection()
        For Each Index As Integer In Indexes
            Main.grdContacts.Rows(Index).Selected = True
        Next
    End Sub

    ''' <summary>The addresses in the grid, top to bottom.</summary>
    Public Function Addresses() As List(Of String)
        Return Enumerable.Range(0, GetContactRowCount()).Select(Function(i) CStr(Main.grdContacts.Rows(i).Cells("Email Address").FormattedValue)).ToList()
    End Function

    ''' <summary>A path in the test's own $HOME, written with Text when it is given.</summary>
    Public Function HomeFile(ByVal Name As String, Optional ByVal Text As String = Nothing) As String
        Dim FilePath As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), Name)
        Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
        If Text IsNot Nothing Then File.WriteAllText(FilePath, Text)
        Return FilePath
    End Function

    ''' <summary>Types FilePath into a file dialog's name box and clicks Open or Save.</summary>
    Public Sub ChooseFile(ByVal Dialog As Form, ByVal FilePath As String)
        AllControls(Dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FilePath
        CType(Dialog.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>Every control on a form, nested ones included.</summary>
    Public Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
