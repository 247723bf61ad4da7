Imports System.Reflection

''' <summary>
''' モーダルダイアログ（MsgBox・InputBox・ShowDialog のフォーム）にタイマーから答える。
''' Answer に積んだ返事を、現れた順に使う。
'''   文字列：メッセージボックスならそのボタン（"OK" "Yes" "No" "Cancel"）を押す。
'''           InputBox ならその文字を入力して OK。Nothing なら Cancel。
'''   Action(Of Form)：そのフォームを渡す（テストが操作して閉じる）。
''' 返事がないダイアログは Seen に "UNEXPECTED" 付きで記録し、数秒後に最後のボタンで閉じる（テストを止めないため）。
''' </summary>
Public Module Dialogs

    ''' <summary>答えたダイアログ（"タイトル|本文"）。</summary>
    Public ReadOnly Seen As New List(Of String)

    ''' <summary>
    ''' Replies are used first-in, first-out, one for each modal window the watcher answers.
    ''' </summary>
    Private ReadOnly Replies As New Queue(Of Object)
    ''' <summary>
    ''' This holds the forms already answered or given up on. A window that stays visible after its
    ''' reply is then not answered a second time. Reset clears the list.
    ''' </summary>
    Private ReadOnly Handled As New List(Of Form)
    ''' <summary>
    ''' Declaring it WithEvents lets Watch_Tick attach through Handles when the timer is assigned.
    ''' </summary>
    Private WithEvents Watch As Timer
    ''' <summary>
    ''' This counts consecutive ticks that found a modal window but had no reply. At 20 ticks of 150
    ''' ms (about 3 seconds) the window is given up on.
    ''' </summary>
    Private WaitTicks As Integer

    Public Sub Start()
        ' Start has to be called before the first modal window, and a second call reuses the
        ' running timer.
        If Watch Is Nothing Then
            Watch = New Timer With {.Interval = 150}
            Watch.Start()
        End If
    End Sub

    ''' <summary>
    ''' Each argument becomes its own queued reply. An Object() array passed in, as AppStart.Start
    ''' does, is queued element by element.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray Texts() As Object)
        For Each s In Texts
            Replies.Enqueue(s)
        Next
    End Sub

    ''' <summary>返事と記録を消す（各テストの初めに）。</summary>
    Public Sub Reset()
        Replies.Clear()
        Seen.Clear()
        Handled.Clear()
    End Sub

    ''' <summary>モーダルの画面 T を受け取り、その画面の操作 Steps をタイマーの Tick が終わってから行う返事（Tick の中ではタイマーが
    ''' 再び動かず、画面のボタンが出すメッセージボックスに答えられないため）。</summary>
    Public Function Fill(Of T As Form)(ByVal Steps As Action(Of T)) As Action(Of Form)
        ' BeginInvoke posts the steps to the form's message loop, so they run after this Tick
        ' returns and the timer can answer the message boxes they raise.
        Return Sub(f As Form) f.BeginInvoke(New MethodInvoker(Sub() Steps(DirectCast(f, T))))
    End Function

    Public Function Pending() As Integer
        Return Replies.Count
    End Function

    ''' <summary>ms ミリ秒の間、メッセージを処理する（タイマーを動かす）。</summary>
    Public Sub Pump(ByVal ms As Integer)
        ' DoEvents lets timers, including Watch, and posted calls run while the test thread waits.
        Dim Until As Date = Now.AddMilliseconds(ms)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        ' A snapshot is taken because answering a window can close forms and change OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' Only visible modal forms that have not been handled yet are considered.
            If Not f.Modal Or Handled.Contains(f) Or Not f.Visible Then Continue For
            Dim Title As String = f.Text & "|" & DialogText(f)
            If Replies.Count = 0 Then
                WaitTicks += 1
                ' Leaving here gives the test more ticks to queue a reply before the window is
                ' closed.
                If WaitTicks < 20 Then Exit Sub
                Seen.Add("UNEXPECTED " & Title)
                Handled.Add(f)
                GC.SuppressFinalize(f)
                Dim Buttons = f.Controls.OfType(Of Button)().ToList()
                ' Without a queued reply, the last button on the form is pressed. A form with no
                ' buttons is closed instead.
                If Buttons.Count > 0 Then Buttons.Last().PerformClick() Else f.Close()
                WaitTicks = 0
                Exit Sub
            End If
            WaitTicks = 0
            Seen.Add(Title)
            Handled.Add(f)
            '閉じたダイアログのファイナライザーは持ち主（先に片付いた画面）のレイアウトに触れて Mono ごと落とすことがあるので走らせない
            GC.SuppressFinalize(f)
            ' Each window uses exactly one reply, so the order of Answer calls must match the
            ' order in which windows appear.
            Dim Reply As Object = Replies.Dequeue()
            If TypeOf Reply Is Action(Of Form) Then
                '返事の中で起きた例外は記録してダイアログを閉じる（閉じないと次のダイアログで止まったままになる）
                Try
                    DirectCast(Reply, Action(Of Form))(f)
                Catch ex As Exception
                    Seen.Add("UNEXPECTED ERROR " & ex.Message)
                    If f.Visible Then f.Close()
                End Try
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox)().Any() Then
                'InputBox
                If Reply Is Nothing Then
                    ' A Nothing reply presses Cancel on the InputBox.
                    ClickButton(f, "Cancel")
                Else
                    ' The first TextBox receives the reply text.
                    f.Controls.OfType(Of TextBox)().First().Text = CStr(Reply)
                    ClickButton(f, "OK")
                End If
            Else
                ' For a message box, the reply is the caption of the button to press.
                ' CStr(Nothing) gives "", which finds no button.
                ClickButton(f, CStr(Reply))
            End If
            ' Only one window is answered per Tick. Any further window waits for the next Tick.
            Exit Sub
        Next
    End Sub

    Private Sub ClickButton(ByVal f As Form, ByVal Text As String)
        ' The caption must match the reply text exactly.
        Dim b = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text = Text)
        If b Is Nothing Then
            ' If no button matches, this is recorded and the window is closed so the test does not
            ' hang.
            Seen.Add("NO BUTTON " & Text)
            f.Close()
        Else
            b.PerformClick()
        End If
    End Sub

    ''' <summary>メッセージボックスの本文（Mono の MessageBoxForm は文字を描画するのでフィールドから読む）。</summary>
    Private Function DialogText(ByVal f As Form) As String
        ' Reflection reads the message box text from a private field of the form when that field
        ' exists.
        Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi IsNot Nothing Then Return CStr(fi.GetValue(f))
        ' For other windows, the first Label is taken as the body, and "" is returned when there
        ' is none.
        Dim l = f.Controls.OfType(Of Label)().FirstOrDefault()
        If l IsNot Nothing Then Return l.Text
        Return ""
    End Function

End Module
