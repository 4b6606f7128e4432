Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test step on one STA thread, where the program's default form instances live, in the
''' folder that holds Patolli.exe and Patolli.db, as the program is started.
''' </summary>
Friend Module Ui
    Private ReadOnly Steps As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim Started As New Thread(Sub()
                                      For Each [Step] As Action In Steps.GetConsumingEnumerable()
                                          [Step]()
                                      Next
                                  End Sub)
        Started.SetApartmentState(ApartmentState.STA)
        Started.IsBackground = True
        Started.Start()
        Return Started
    End Function

    ''' <summary>The program's forms, as My.Forms gives them on the UI thread.</summary>
    Public Function App() As Global.Patolli.My.MyProject.MyForms
        Return Global.Patolli.My.MyProject.Forms
    End Function

    ''' <summary>Runs Work on the UI thread with the main window open, and rethrows its failure.</summary>
    Public Sub Run(Work As Action)
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEventSlim()
        Steps.Add(Sub()
                      Try
                          ReplyFailure = Nothing
                          If Not App.MainFrm.Visible Then App.MainFrm.Show()
                          Application.DoEvents()
                          Work()
                          If ReplyFailure IsNot Nothing Then Throw ReplyFailure
                      Catch ex As Exception
                          Failure = ex
                      Finally
                          Clock?.Dispose()
                          Done.Set()
                      End Try
                  End Sub)
        If Not Done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("UI step still running")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    Private Clock As System.Windows.Forms.Timer
    Private ReplyFailure As Exception

    ''' <summary>
    ''' Hands the next modal box that opens (a dialog or a MsgBox) to Reply. When Reply fails, that
    ''' box and every later one in the step are closed, and the step fails.
    ''' </summary>
    Public Sub WhenModal(Reply As Action(Of Form))
        Clock = New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Clock.Tick, Sub(Ticking, e)
                                   Dim Box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Open) Open.Modal AndAlso Open.Visible)
                                   If Box Is Nothing Then Exit Sub
                                   If ReplyFailure Is Nothing Then
                                       Try
                                           Reply(Box)
                                           CType(Ticking, System.Windows.Forms.Timer).Stop()
                                           Exit Sub
                                       Catch ex As Exception
                                           ReplyFailure = New Exception("Box '" & Box.Text & "': " & ex.Message, ex)
                                       End Try
                                   End If
                                   Box.Close()
                               End Sub
        Clock.Start()
    End Sub

    ''' <summary>Raises a control's Click event, as a mouse click on it does.</summary>
    Public Sub ClickOn(Target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>A fresh running game between two human players, red to cast.</summary>
    Public Sub NewGame()
        Initplayers()
        SetUpNewGame()
    End Sub

    ''' <summary>Puts a pawn on a cell as DoBoardDragDrop leaves it.</summary>
    Public Sub Place(Pawn As Integer, Cell As PictureBox)
        Pawns(Pawn).MyCurrentLocation.Tag = ""
        Pawns(Pawn).MyCurrentLocation = Cell
        Cell.Tag = Pawns(Pawn).MyBaseLocation.Name
    End Sub
End Module
