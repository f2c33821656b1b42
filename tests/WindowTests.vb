'The jobs of the three windows, driven through the forms' own handlers and controls on a real X display.
Public Class WindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every open form after each test. The list is copied first because closing a form
        ' removes it from OpenForms.
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
            Open.Close()
        Next
    End Sub

    Private Shared Sub Raise(Target As Control, Name As String, Args As EventArgs)
        ' Calls a protected handler such as OnClick by reflection. Invoke dispatches to the
        ' control's override, as a real click or mouse event would.
        GetType(Control).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    'Runs Act and closes each message box it shows, returning their texts (Mono's message box keeps its text in msgbox_text).
    Private Shared Function Answer(Act As Action) As List(Of String)
        Dim Seen As New List(Of String)
        ' This Windows Forms timer ticks only while messages are pumped. That happens inside a
        ' message box's modal loop, so it closes boxes while Act is blocked and is disposed once
        ' Act returns.
        Using Closer As New Timer With {.Interval = 50}
            AddHandler Closer.Tick, Sub()
                                        ' Modal forms are taken to be the message boxes. The list
                                        ' is copied because closing changes OpenForms.
                                        For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList()
                                            Seen.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                            Box.Close()
                                        Next
                                    End Sub
            Closer.Start()
            Act()
        End Using
        Return Seen
    End Function

    'The window manager changes a window's state a little later: waits up to two seconds for Wanted.
    Private Shared Function StateAfter(Window As Form, Wanted As FormWindowState) As FormWindowState
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        Do While Window.WindowState <> Wanted AndAlso Waited.ElapsedMilliseconds < 2000
            ' Pumps messages so the state change can arrive. The actual state is returned either
            ' way, so a Wanted that never comes just costs the full two seconds.
            Application.DoEvents()
        Loop
        Return Window.WindowState
    End Function

    Private Shared Function SignIn(Login As Form1, Name As String, Password As String) As List(Of String)
        Login.FlatTextBox1.Text = Name
        Login.FlatTextBox2.Text = Password
        ' Fills Form1's two fields, clicks FlatButton1, and returns the texts of the message boxes
        ' the click raised.
        Return Answer(Sub() Raise(Login.FlatButton1, "OnClick", EventArgs.Empty))
    End Function

    <Fact>
    Public Sub StoredLoginOpensMainWithGreetingAndWrongPasswordOrNoAccountIsRefused()
        Lekcja_2_styl_i_panel.My.Settings.Login = ""
        Lekcja_2_styl_i_panel.My.Settings.Hasło = ""
        Dim Login As New Form1
        Login.Show()
        ' Even with empty stored settings, an empty login is refused with exactly one message.
        Assert.Equal({"Złe hasło lub login!"}, SignIn(Login, "", ""))

        Lekcja_2_styl_i_panel.My.Settings.Login = "ania"
        Lekcja_2_styl_i_panel.My.Settings.Hasło = "tajne1"

        Assert.Equal({"Złe hasło lub login!"}, SignIn(Login, "ania", "zle"))
        ' A wrong password leaves the login window open and opens no main window.
        Assert.True(Login.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of main))

        Assert.Equal({"Witaj ania"}, SignIn(Login, "ania", "tajne1"))
        Assert.True(Login.IsDisposed)
        ' A correct sign-in disposes the login window and shows the greeting in main's
        ' RichTextBox1.
        Assert.Equal("Witaj ania", Application.OpenForms.OfType(Of main).Single().RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub RegisteredLoginIsTheOneTheLoginWindowAccepts()
        Lekcja_2_styl_i_panel.My.Settings.Login = "ania"
        Lekcja_2_styl_i_panel.My.Settings.Hasło = "tajne1"
        Dim Login As New Form1
        Login.Show()
        ' FlatButton2 swaps the login window for the registration window.
        Raise(Login.FlatButton2, "OnClick", EventArgs.Empty)
        Assert.True(Login.IsDisposed)

        Dim Register As Rejestracja = Application.OpenForms.OfType(Of Rejestracja).Single()
        Register.FlatTextBox1.Text = "nowy"
        Register.FlatTextBox2.Text = "haslo2"
        Raise(Register.FlatButton1, "OnClick", EventArgs.Empty)
        Assert.True(Register.IsDisposed)

        ' Rejestracja showed a Form1 of its own, so that window is fetched here.
        Login = Application.OpenForms.OfType(Of Form1).Single()
        ' Registration replaced the stored pair: the old one is refused now, and only the new one
        ' opens main.
        Assert.Equal({"Złe hasło lub login!"}, SignIn(Login, "ania", "tajne1"))
        Assert.Equal({"Witaj nowy"}, SignIn(Login, "nowy", "haslo2"))
        Assert.Single(Application.OpenForms.OfType(Of main))
    End Sub

    <Fact>
    Public Sub FlatCloseClosesItsForm()
        Dim Login As New Form1
        Login.Show()
        Raise(Login.FlatClose1, "OnClick", EventArgs.Empty)
        Assert.True(Login.IsDisposed)
    End Sub

    <Fact>
    Public Sub FlatMiniMinimizesItsForm()
        Lekcja_2_styl_i_panel.My.Settings.Login = "ania"
        Dim Greeting As New main
        ' Showing main raises a message box, so Show runs inside Answer to close it.
        Answer(AddressOf Greeting.Show)
        Raise(Greeting.FlatMini1, "OnClick", EventArgs.Empty)
        Assert.Equal(FormWindowState.Minimized, StateAfter(Greeting, FormWindowState.Minimized))
    End Sub

    <Fact>
    Public Sub HeaderDragMovesTheFormAndDoubleClickKeepsItUnmaximized()
        Dim Login As New Form1
        Login.Show()
        Dim Start As Point = Login.Location
        Raise(Login.FormSkin1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 20, 0))
        Raise(Login.FormSkin1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 45, 0))
        Raise(Login.FormSkin1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 130, 45, 0))
        ' A press in the header at y 20 and a move of (30,25) shift the form by exactly that.
        Assert.Equal(Start + New Size(30, 25), Login.Location)

        ' A press at y 200, below the header, clears Dragging, so the next move leaves the form
        ' where it was.
        Raise(Login.FormSkin1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 200, 0))
        Raise(Login.FormSkin1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 245, 0))
        Assert.Equal(Start + New Size(30, 25), Login.Location)

        Raise(Login.FormSkin1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 100, 20, 0))
        ' Waits for Maximized, but the test expects Normal, which OnMouseDoubleClick gives at y 20
        ' only when HeaderMaximize is off.
        Assert.Equal(FormWindowState.Normal, StateAfter(Login, FormWindowState.Maximized))
        Assert.Equal(Start + New Size(30, 25), Login.Location)
    End Sub
End Class
