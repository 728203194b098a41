<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on a thread of its own, the way the program runs on its UI thread, with the
''' program's default form instances made anew. A timer answers the windows that open there: a
''' message box is closed and "caption: text" is kept in Messages; any other form is handed to
''' Answer each time it shows, which by default closes a modal one.
''' </summary>
Friend Class FormDriver
    Public ReadOnly Messages As New List(Of String)
    Public Answer As Action(Of Form) = Sub(f) If f.Modal Then f.Close()
    Private ReadOnly seen As New List(Of Form)
    Private failure As Exception
    Private WithEvents timer As Timer

    Public Shared ReadOnly Property Forms As Global.TIC2151_Assignment.My.MyProject.MyForms
        Get
            Return Global.TIC2151_Assignment.My.MyProject.Forms
        End Get
    End Property

    Public Shared Sub Run(test As Action(Of FormDriver))
        Dim driver As New FormDriver()
        Dim onThreadException As Threading.ThreadExceptionEventHandler = Sub(s, e) driver.failure = e.Exception
        Dim thread As New Threading.Thread(
            Sub()
                AddHandler Application.ThreadException, onThreadException
                Forms.PARTII = Nothing
                Forms.RuleInsertion = Nothing
                Forms.PHASE2STRINGINSERTION = Nothing
                Forms.CYKTable = Nothing
                driver.timer = New Timer With {.Interval = 50}
                driver.timer.Start()
                Try
                    test(driver)
                Catch ex As Exception
                    driver.failure = ex
                Finally
                    driver.timer.Stop()
                    RemoveHandler Application.ThreadException, onThreadException
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        If Not thread.Join(60000) Then Throw New TimeoutException("The forms did not finish within a minute.")
        If driver.failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(driver.failure).Throw()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If seen.Contains(f) OrElse Not f.Visible Then Continue For
            seen.Add(f)
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then seen.Remove(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                Messages.Add(f.Text & ": " & CStr(text))
                f.Close()
            Else
                Answer(f)
            End If
        Next
    End Sub

    ''' <summary>Fills in V, Σ, S and R on a shown main window and submits them.</summary>
    Public Shared Sub SubmitDetails(variables As String, alphabet As String, start As String, rules As String)
        Forms.PARTII.Show()
        Forms.PARTII.text_box_variable.Text = variables
        Forms.PARTII.text_box_alphabet.Text = alphabet
        Forms.PARTII.text_box_start_variable.Text = start
        Forms.PARTII.numRules.Text = rules
        Forms.PARTII.btnEnter.PerformClick()
    End Sub

    ''' <summary>Enters each rule, typed in full as "X=>…", in Rule Insertion.</summary>
    Public Shared Sub EnterRules(ParamArray rules() As String)
        For Each rule In rules
            Forms.RuleInsertion.text_box_rules.Text = rule
            Forms.RuleInsertion.btnEnter.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Opens Phase 2 from the main window, submits input and returns the CYK form's verdict
    ''' ("can", "cannot" or "none" when no CYK table opened) with the text of its cells.
    ''' </summary>
    Public Function TestString(input As String, Optional cells As List(Of String) = Nothing) As String
        Dim verdict = "none"
        Answer = Sub(f)
                     If TypeOf f Is PHASE2STRINGINSERTION Then
                         Dim prompt = DirectCast(f, PHASE2STRINGINSERTION)
                         prompt.stringhere.Text = input
                         prompt.BeginInvoke(Sub()
                                                prompt.submit.PerformClick()
                                                prompt.Close()
                                            End Sub)
                     ElseIf TypeOf f Is CYKTable Then
                         Dim table = DirectCast(f, CYKTable)
                         verdict = If(table.right.Visible, "can", If(table.wrong.Visible, "cannot", "neither"))
                         Dim labels = table.Controls.OfType(Of Label)().ToArray()
                         For Each cell In table.Controls.OfType(Of TextBox)()
                             Dim covered = labels.Any(Function(l) l.Bounds.IntersectsWith(cell.Bounds))
                             cells?.Add(If(covered, "covered:", "") & cell.Text)
                         Next
                         table.Close()
                     End If
                 End Sub
        Forms.PARTII.btnPhase2.PerformClick()
        Return verdict
    End Function
End Class
