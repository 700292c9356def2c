Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program's own forms run, and
''' answers the message boxes that handlers open.
''' </summary>
Friend Module UI
    Private host As Control
    Private ReadOnly started As New ManualResetEvent(False)
    ''' <summary>The message boxes answered so far, as "caption|text".</summary>
    Friend ReadOnly Boxes As New List(Of String)
    Private ReadOnly answers As New Queue(Of DialogResult)
    Private WithEvents ticker As System.Windows.Forms.Timer

    ''' <summary>Starts the UI thread on first use (not in a type constructor, which the thread would wait on).</summary>
    Private Sub Start()
        If host IsNot Nothing Then Return
        Dim t As New Thread(Sub()
                                host = New Control()
                                host.CreateControl()
                                Dim h As IntPtr = host.Handle
                                ticker = New System.Windows.Forms.Timer With {.Interval = 50}
                                ticker.Start()
                                started.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        started.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread; message boxes get the given answers in turn, then OK.</summary>
    Sub Run(ByVal action As Action, ByVal ParamArray replies() As DialogResult)
        Dim err As Exception = Nothing
        Start()
        host.Invoke(Sub()
                        Boxes.Clear() : answers.Clear()
                        For Each r In replies : answers.Enqueue(r) : Next
                        Try
                            action()
                        Catch ex As Exception
                            err = ex
                        End Try
                    End Sub)
        If err IsNot Nothing Then Throw New Exception(err.ToString, err)
    End Sub

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Boxes.Add(f.Text & "|" & text)
                f.DialogResult = If(answers.Count > 0, answers.Dequeue, DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Calls a private method of the object by name.</summary>
    Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Reads a private field of the object by name.</summary>
    Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>A new main window, shown, so that its Load has run.</summary>
    Function NewMain() As R4TC.frmMainGallanex
        Dim f As New R4TC.frmMainGallanex()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Closes a main window, answering Yes to its exit question.</summary>
    Sub Close(ByVal f As Form)
        answers.Enqueue(DialogResult.Yes)
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>Writes a one-colour picture to a new temporary file.</summary>
    Function Picture(ByVal w As Integer, ByVal h As Integer, ByVal c As Color, Optional ByVal ext As String = ".png") As String
        Dim p = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & ext)
        Using b As New Bitmap(w, h), g = Graphics.FromImage(b)
            g.Clear(c)
            b.Save(p, If(ext = ".bmp", Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Png))
        End Using
        Return p
    End Function
End Module
