Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program's own forms run, and
''' answers the modal windows that handlers open.
''' </summary>
Friend Module UI
    Private host As Control
    Private WithEvents ticker As System.Windows.Forms.Timer
    Private ReadOnly started As New ManualResetEvent(False)
    Private ReadOnly answers As New Queue(Of DialogResult)
    Private ReadOnly ticks As New Dictionary(Of Form, Integer)
    Private ReadOnly known As New List(Of Form)
    Private ReadOnly given As New Dictionary(Of Form, DialogResult)
    ''' <summary>The modal windows answered in this run: "caption|text" for a message box, else the window's type.</summary>
    Friend ReadOnly Boxes As New List(Of String)
    ''' <summary>The path that the next file dialog answers with.</summary>
    Friend FilePath As String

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

    ''' <summary>Runs the action on the UI thread; modal windows get the given answers in turn, then OK.</summary>
    Sub Run(ByVal action As Action, ByVal ParamArray replies() As DialogResult)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        Start()
        host.BeginInvoke(Sub()
                             Boxes.Clear() : answers.Clear()
                             For Each r In replies : answers.Enqueue(r) : Next
                             Try
                                 action()
                             Catch ex As Exception
                                 err = ex
                             End Try
                             done.Set()
                         End Sub)
        If Not done.WaitOne(60000) Then Throw New TimeoutException("the UI thread did not finish in time: " & String.Join(", ", Boxes))
        If err IsNot Nothing Then Throw New Exception(err.ToString, err)
    End Sub

    ''' <summary>
    ''' Answers every modal window once it has been up for a few ticks: message boxes, the About
    ''' box, and the colour, folder and file dialogs, whose Color or SelectedPath the test sets
    ''' beforehand; a file dialog answers with FilePath.
    ''' </summary>
    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        ' A dialog's window is used again for its next showing, without coming back to OpenForms.
        For Each f As Form In Application.OpenForms
            If Not known.Contains(f) Then known.Add(f)
        Next
        known.RemoveAll(Function(k) k.IsDisposed)
        For Each f As Form In known.ToList
            If Not (f.Visible AndAlso f.Modal) Then ticks.Remove(f) : given.Remove(f) : Continue For
            ticks(f) = If(ticks.ContainsKey(f), ticks(f), 0) + 1
            ' The answer is given again until the window has gone, as one can come before it listens.
            If ticks(f) Mod 6 <> 0 Then Continue For
            Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
            If Not given.ContainsKey(f) Then
                Dim text = f.GetType.GetField("msgbox_text", flags)
                Boxes.Add(If(text Is Nothing, f.GetType.Name, f.Text & "|" & text.GetValue(f)))
                given(f) = If(answers.Count > 0, answers.Dequeue, DialogResult.OK)
            End If
            Dim owner = f.GetType.GetField("owner", flags)
            If owner IsNot Nothing AndAlso TypeOf owner.GetValue(f) Is FileDialog Then
                ' What the dialog's own Open or Save button does with a typed name.
                GetType(FileDialog).GetField("fileNames", flags).SetValue(owner.GetValue(f), New String() {FilePath})
                GetType(FileDialog).GetField("disable_form_closed_event", flags).SetValue(owner.GetValue(f), True)
            End If
            f.DialogResult = DialogResult.None
            f.DialogResult = given(f)
        Next
    End Sub

    ''' <summary>Calls a private method of the object by name.</summary>
    Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Calls a handler of the form's with the control as sender and empty event data.</summary>
    Sub Click(ByVal f As Form, ByVal handler As String, ByVal sender As Object)
        Invoke(f, handler, sender, EventArgs.Empty)
    End Sub

    ''' <summary>Reads a private field, or a control, of the object by name.</summary>
    Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim fi = target.GetType.GetField(name, flags)
        Return If(fi IsNot Nothing, fi.GetValue(target), target.GetType.GetProperty(name, flags).GetValue(target))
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
            b.Save(p, New Dictionary(Of String, Imaging.ImageFormat) From {{".png", Imaging.ImageFormat.Png}, {".bmp", Imaging.ImageFormat.Bmp},
                      {".jpg", Imaging.ImageFormat.Jpeg}, {".gif", Imaging.ImageFormat.Gif}}(ext))
        End Using
        Return p
    End Function

    ''' <summary>A new empty temporary folder.</summary>
    Function Folder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N"))).FullName
    End Function
End Module
