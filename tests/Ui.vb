Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs the program's forms on one UI thread for the whole test run (default instances belong to
''' the thread that made them), and answers the modal windows they open: each modal window takes
''' the next queued answer, and one with none left is closed. Message box texts are
''' kept in Messages.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New List(Of Form)
    Private Ticker As Windows.Forms.Timer
    Private AnswerFailure As Exception
    Private Marshal As Control

    Public ReadOnly Property Folder As String
        Get
            Return IO.Path.GetDirectoryName(GetType(SMC62WIN.frmMain).Assembly.Location)
        End Get
    End Property

    Public ReadOnly Property Main As SMC62WIN.frmMain
        Get
            Return SMC62WIN.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>The stand-in unit at the other end of the program's serial line.</summary>
    Public Property Unit As SMC62WIN.StandInUnit
        Get
            Return Main.SerialPort1.Unit
        End Get
        Set(ByVal value As SMC62WIN.StandInUnit)
            Main.SerialPort1.Unit = value
        End Set
    End Property

    ''' <summary>Clicks a control as a user does: check boxes and options change, then Click runs.</summary>
    Public Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs work on the UI thread and passes on what it throws.</summary>
    Public Sub Run(ByVal work As Action)
        If Marshal Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim thread As New Thread(Sub()
                                         StartTicker()
                                         Marshal = New Control()
                                         Marshal.CreateControl()
                                         Dim handle As IntPtr = Marshal.Handle
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
            thread.SetApartmentState(ApartmentState.STA)
            thread.IsBackground = True
            thread.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Marshal.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 work()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub))
        If failure Is Nothing Then failure = AnswerFailure
        AnswerFailure = Nothing
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Sub StartTicker()
        Ticker = New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Ticker.Tick, AddressOf Tick
        Ticker.Start()
    End Sub

    ''' <summary>Queues answers for the modal windows that the next steps open, in order.</summary>
    Public Sub Answer(ByVal ParamArray steps() As Action(Of Form))
        Messages.Clear()
        Answers.Clear()
        For Each [step] In steps
            Answers.Enqueue([step])
        Next
    End Sub

    Public Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types a file name into a file dialog and presses its Open or Save button.</summary>
    Public Function Choose(ByVal dialog As FileDialog, ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
                   CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
               End Sub
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.Modal AndAlso f.Visible AndAlso Not Handled.Contains(f) Then
                Handled.Add(f)
                AddHandler f.VisibleChanged, AddressOf Forget
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then
                    Messages.Add(CStr(text.GetValue(f)))
                    Console.WriteLine("message: " & Messages.Last())
                End If
                If Answers.Count > 0 Then
                    ' Posted, not run here: a message box the answer opens needs this timer to tick.
                    Dim reply As Action(Of Form) = Answers.Dequeue()
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        Try
                                                            reply(f)
                                                        Catch ex As Exception
                                                            Console.WriteLine("answer failed: " & ex.ToString())
                                                            AnswerFailure = ex
                                                            f.Close()
                                                        End Try
                                                    End Sub))
                Else
                    f.Close()
                End If
                Return
            End If
        Next
    End Sub

    ''' <summary>A window that hides again (a dialog shown anew is the same form) waits for a new answer.</summary>
    Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = CType(sender, Form)
        If f.Visible Then Return
        Handled.Remove(f)
        RemoveHandler f.VisibleChanged, AddressOf Forget
    End Sub

    ''' <summary>Waits for the time given while the UI keeps running.</summary>
    Public Sub Wait(ByVal seconds As Single)
        SMC62WIN.Pause(seconds)
    End Sub

    ''' <summary>Starts the program once for the in-process tests, with the config as shipped.</summary>
    Public Sub Start()
        Run(Sub()
                If Main.Visible Then Return
                ResetConfig()
                Main.Show()
            End Sub)
    End Sub

    Public Function Query(ByVal file As String, ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using connection As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, file))
            Using adapter As New SqliteDataAdapter(sql, connection)
                adapter.Fill(table)
            End Using
        End Using
        Return table
    End Function

    ''' <summary>Runs one statement on a data file, its values given for the ? placeholders.</summary>
    Public Sub Execute(ByVal file As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using connection As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, file))
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value In values
                    command.Parameters.AddWithValue(Nothing, value)
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The config as shipped: COM1, 38400 baud, axis address 0, closed properly.</summary>
    Public Sub ResetConfig()
        Dim values() As String = {"COM1", "38400", "0", "", "", "1"}
        For id As Integer = 1 To 6
            Execute("config1.smc", "UPDATE tblMain SET Value = ? WHERE ID = ?", values(id - 1), id)
        Next
    End Sub

    Public Function ShutDownFlag() As String
        Return CStr(Query("config1.smc", "SELECT Value FROM tblMain WHERE ID = 6").Rows(0)(0))
    End Function
End Module
