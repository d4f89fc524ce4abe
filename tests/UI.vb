Imports System.Threading
''' <summary>
''' Runs the program's forms on one UI thread, and answers its message and input boxes: each box
''' that opens is recorded in Seen and closed, an input box taking the next of Answers.
''' </summary>
Module UI
    Public Seen As New List(Of String)
    Public Answers As New Queue(Of String)
    Public Pending As Action(Of Form)
    Private host As Form
    Private ReadOnly shown As New HashSet(Of Form)

    Public Sub Run(ByVal action As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Form
                                    Dim h = host.Handle
                                    Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
                                    AddHandler timer.Tick, AddressOf Answer
                                    timer.Start()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim err As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            err = ex
                        End Try
                    End Sub)
        If err IsNot Nothing Then Throw New Exception("UI", err)
    End Sub

    ''' <summary>
    ''' Ends the UI thread when the tests are done (see Ending). The forms that were shown, message
    ''' boxes included, are kept from being finalized, and the others are finalized now, while the
    ''' display is there:
    ''' under Mono a form finalized at unload lays itself out again and ends the run with an error.
    ''' </summary>
    Public Sub Quit()
        If host Is Nothing Then Exit Sub
        Run(Sub()
                For Each f As Form In shown.Concat(Application.OpenForms.Cast(Of Form))
                    KeepFromFinalizer(f)
                Next
            End Sub)
        GC.Collect()
        GC.WaitForPendingFinalizers()
        host.Invoke(New Action(AddressOf Application.ExitThread))
    End Sub

    Private Sub KeepFromFinalizer(ByVal c As Control)
        GC.SuppressFinalize(c)
        For Each child As Control In c.Controls
            KeepFromFinalizer(child)
        Next
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            shown.Add(f)
            If Pending IsNot Nothing AndAlso f.Modal AndAlso f.GetType().Namespace = "SetUpRentenor" Then
                Dim p As Action(Of Form) = Pending
                Pending = Nothing
                host.BeginInvoke(p, f)
            End If
            If f.GetType().Name = "MessageBoxForm" Then
                Seen.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                f.Close()
            ElseIf f.GetType() Is GetType(Form) And f IsNot host And f.Controls.OfType(Of TextBox)().Any() Then
                Dim boutons = f.Controls.OfType(Of Button)()
                Seen.Add(f.Controls.OfType(Of Label)().First().Text)
                f.Controls.OfType(Of TextBox)().First().Text = If(Answers.Count > 0, Answers.Dequeue(), "")
                boutons.First(Function(b) b.Text = "OK").PerformClick()
            End If
        Next
    End Sub
End Module
