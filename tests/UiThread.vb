Imports System.Threading

''' <summary>
''' The program's forms are default instances, which are kept per thread, so every test runs its
''' steps on this one thread with a message loop, as the program does.
''' </summary>
Public Module UiThread
    Private Marshal As Control

    Public Sub RunOnUi(Work As Action)
        If Marshal Is Nothing Then
            Dim Ready As New ManualResetEvent(False)
            Dim Loop1 As New Thread(Sub()
                                        Marshal = New Control()
                                        Marshal.CreateControl()
                                        Ready.Set()
                                        Application.Run()
                                    End Sub)
            Loop1.IsBackground = True
            Loop1.SetApartmentState(ApartmentState.STA)
            Loop1.Start()
            Ready.WaitOne()
        End If
        Marshal.Invoke(Work)
    End Sub

    Public Function RunOnUi(Of T)(Work As Func(Of T)) As T
        Dim Result As T
        RunOnUi(Sub() Result = Work())
        Return Result
    End Function

    ''' <summary>
    ''' Runs Work on the UI thread and closes each message box it shows, returning their texts.
    ''' </summary>
    Public Function CloseMessages(Work As Action) As List(Of String)
        Dim Texts As New List(Of String)
        RunOnUi(Sub()
                    Dim Closer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler Closer.Tick, Sub()
                                                For Each Box As Form In Application.OpenForms
                                                    Dim TextField = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                    If TextField IsNot Nothing AndAlso Box.Visible Then
                                                        Texts.Add(TextField.GetValue(Box))
                                                        Box.Close()
                                                        Exit For
                                                    End If
                                                Next
                                            End Sub
                    Closer.Start()
                    Try
                        Work()
                    Finally
                        Closer.Dispose()
                    End Try
                End Sub)
        Return Texts
    End Function

    ''' <summary>
    ''' Form1 as the program starts it: shown once, which loads the step lists.
    ''' </summary>
    Public Sub ShowForm1()
        RunOnUi(Sub() MyProject.Forms.Form1.Show())
    End Sub

    ''' <summary>
    ''' Chooses the module on Form1 as a user does, with any Form2 still open.
    ''' </summary>
    Public Function ChooseModule(Name As String) As Form2
        ShowForm1()
        Return RunOnUi(Function()
                           MyProject.Forms.Form1.GbModules.Controls.OfType(Of Button)().First(Function(b) b.Text = Name).PerformClick()
                           Return MyProject.Forms.Form2
                       End Function)
    End Function
End Module
