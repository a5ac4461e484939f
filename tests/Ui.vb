Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports T8371_EP003

' The program's default forms (My.Forms) belong to the thread that made them, so every test
' runs its work on one thread, in order.
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Worker As Thread

    Function F1() As Form1
        Return T8371_EP003.My.MyProject.Forms.Form1
    End Function

    Function F2() As Form2
        Return T8371_EP003.My.MyProject.Forms.Form2
    End Function

    Sub OnUi(ByVal a As Action)
        If Worker Is Nothing Then
            Worker = New Thread(Sub()
                                    For Each w As Action In Work.GetConsumingEnumerable()
                                        w()
                                    Next
                                End Sub)
            Worker.IsBackground = True
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             a()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Lets the forms' messages and timers run for a while.
    Sub Pump(ByVal ms As Integer)
        Dim stopAt As Date = Now.AddMilliseconds(ms)
        While Now < stopAt
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ' Runs a, closing each message box that it shows; returns how many it showed.
    Function Boxes(ByVal a As Action) As Integer
        Dim count As Integer
        Using t As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToArray()
                                       If f IsNot F1() AndAlso f IsNot F2() Then f.Close() : count += 1
                                   Next
                               End Sub
            t.Start()
            a()
        End Using
        Return count
    End Function

    ' As a user: Form1 -> port -> Connect. True when Form2 opened.
    Function Connect(ByVal port As String, Optional ByVal rs485 As Boolean = False) As Boolean
        F1.Show()
        F1.CheckBox1.Checked = rs485
        F1.ComboBox1.Text = port
        F1.Button1.PerformClick()
        Return F2.Visible
    End Function

    ' Connects, runs the job and leaves through Exit.
    Sub Job(ByVal port As String, ByVal a As Action, Optional ByVal rs485 As Boolean = False)
        OnUi(Sub()
                 Assert.True(Connect(port, rs485))
                 Try
                     a()
                 Finally
                     F2.Button99.PerformClick()
                     F1.CheckBox1.Checked = False
                 End Try
             End Sub)
    End Sub
End Module
