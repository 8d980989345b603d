Imports System.IO
Imports System.Reflection
Imports WindowsApplication1

' Drives Form1 as the program shows it. The tests share one class, so xunit runs them one at a time.
Public Class Form1Tests

    ' Runs action; the first modal window it opens (a message box or the folder dialog) is closed
    ' as the player would close it, and returned.
    Private Shared Function CloseModal(ByVal action As Action) As Form
        ' Stays Nothing unless a modal window is open when a tick fires, so callers can assert
        ' with NotNull that one appeared.
        Dim shown As Form = Nothing
        ' Tick only has this meaning on the Windows Forms timer, whose ticks come through the
        ' message loop; they still fire while action is blocked inside a dialog's own modal loop.
        Using poll As New Timer With {.Interval = 50}
            AddHandler poll.Tick, Sub()
                                      shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                      ' Stopping before Close keeps a later tick from closing
                                      ' another window, and closing the modal window lets the
                                      ' blocked action return.
                                      If shown IsNot Nothing Then poll.Stop() : shown.Close()
                                  End Sub
            poll.Start()
            ' Blocks until the dialog it opens is closed, or returns at once if it opens none, in
            ' which case no tick may ever run.
            action()
        End Using
        Return shown
    End Function

    ' Mono's message box draws its text itself and keeps it in this field.
    Private Shared Function MessageOf(ByVal box As Form) As String
        ' GetValue returns Object, turned into String on return; a window whose type lacks this
        ' field makes GetField return Nothing and the call fail.
        Return box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
    End Function

    Private Shared Function NewFolder() As String
        ' A random name under the temp folder gives each test its own empty folder, so files from
        ' other tests never count; nothing removes it afterwards.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Directory.CreateDirectory(path)
        Return path
    End Function

    Private Shared Function Opened() As Form1
        Dim form As New Form1
        ' Show runs the form's Load without a modal loop, so the test keeps control and can click
        ' buttons itself.
        form.Show()
        Return form
    End Function

    Private Shared Function Read(ByVal folder As String, ByVal ParamArray parts() As String) As String
        ' The parts are joined first, so Read(folder, "RLEs", "Bul", "bul00017.rle") reads
        ' folder/RLEs/Bul/bul00017.rle.
        Return File.ReadAllText(IO.Path.Combine(folder, IO.Path.Combine(parts)))
    End Function

    ' Starts the program as its Main does; once the main form is shown, hands it to onShown and
    ' closes it, which ends the run.
    Private Shared Sub RunProgram(ByVal onShown As Action(Of Form1))
        Using poll As New Timer With {.Interval = 50}
            AddHandler poll.Tick, Sub()
                                      ' Waiting for Visible means the form has finished loading
                                      ' before onShown sees its controls.
                                      Dim main As Form1 = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                      ' onShown runs inside the message loop; closing the main
                                      ' form then ends Application.Run.
                                      If main IsNot Nothing AndAlso main.Visible Then poll.Stop() : onShown(main) : main.Close()
                                  End Sub
            poll.Start()
            ' Blocks until the main form closes, so RunProgram returns only after the whole run is
            ' over.
            Global.WindowsApplication1.My.MyProject.Application.Run(New String() {})
        End Using
    End Sub

    <Fact>
    Sub StartShowsPlaceholdersAndTheStoredFolder()
        Dim folder As String = NewFolder()
        ' With stored values "0" and a folder, the start is expected to show the two placeholder
        ' texts and that folder.
        Global.WindowsApplication1.My.Settings.combo1 = "0"
        Global.WindowsApplication1.My.Settings.combo2 = "0"
        Global.WindowsApplication1.My.Settings.text = folder
        Dim shown() As String = Nothing
        ' The values are copied out in the callback because the form is closed as soon as it
        ' returns.
        RunProgram(Sub(main) shown = {main.ComboBox1.Text, main.ComboBox2.Text, main.TextBox1.Text})
        Assert.Equal({"(Select Mode)", "(Pick Hero Icon)", folder}, shown)
    End Sub

    <Fact>
    Sub ChoicesMadeInOneRunAreBackInTheNext()
        Dim folder As String = NewFolder()
        ' Ticked and unticked boxes alternate unevenly, so a value restored into the wrong box
        ' shows up.
        Dim ticks() As Boolean = {False, True, True, False, True, False, True}
        RunProgram(Sub(main)
                       Dim boxes() As CheckBox = {main.CheckBox1, main.CheckBox2, main.CheckBox3, main.CheckBox4, main.CheckBox5, main.CheckBox6, main.CheckBox7}
                       For i As Integer = 0 To 6
                           boxes(i).Checked = ticks(i)
                       Next
                       main.ComboBox1.Text = "Windowed (Alt Mod)"
                       main.ComboBox2.Text = "Roger Icon"
                       main.TextBox1.Text = folder
                   End Sub)
        ' Drops what this process holds, so the next run sees only what the first one saved.
        Global.WindowsApplication1.My.Settings.Reload()

        Dim shown() As Object = Nothing
        ' An Object array lets the seven Booleans and three strings be compared as one sequence.
        RunProgram(Sub(main) shown = {main.CheckBox1.Checked, main.CheckBox2.Checked, main.CheckBox3.Checked, main.CheckBox4.Checked,
                                      main.CheckBox5.Checked, main.CheckBox6.Checked, main.CheckBox7.Checked,
                                      main.ComboBox1.Text, main.ComboBox2.Text, main.TextBox1.Text})
        ' Cast(Of Object) lets the strings be appended, giving ten items in the same order as
        ' shown.
        Assert.Equal(ticks.Cast(Of Object)().Concat({"Windowed (Alt Mod)", "Roger Icon", folder}), shown)
    End Sub

    <Fact>
    Sub BrowseCancelledMakesTheFolderTreeUnderTheBox()
        Dim folder As String = NewFolder()
        Using form As Form1 = Opened()
            form.TextBox1.Text = folder
            ' Closing the folder dialog counts as cancelling it; NotNull proves a dialog did open.
            Assert.NotNull(CloseModal(AddressOf form.Button1.PerformClick))
        End Using
        ' After the cancel, the folder named in the box must hold each of these paths.
        For Each part As String In {"RLEs/Int", "RLEs/Mid", "RLEs/SND", "RLEs/Obj", "RLEs/Bul", "DATAs/Info"}
            Assert.True(Directory.Exists(IO.Path.Combine(folder, part)), part)
        Next
    End Sub

    <Fact>
    Sub EachHelpItemExplainsItsOwnMod()
        Using form As Form1 = Opened()
            Dim texts As New Dictionary(Of ToolStripMenuItem, String) From {
                {form.AltModToolStripMenuItem, "Reverses the function of Alt. Alt Up = run and Alt Down = walk."},
                {form.IdleSoundModToolStripMenuItem, "Removes Kitara and Lunarena's idle sounds."},
                {form.LoginSoundDisablerToolStripMenuItem, "Removes the login screen music."},
                {form.M9DisablerToolStripMenuItem, "Reduces M9 normal attack to 1 cell so you do not accidentally attack while running."},
                {form.MMXMusicModToolStripMenuItem, "Replaces Redmoon music with MegaManX music."},
                {form.RakionSoundModToolStripMenuItem, "Replaces the sound of Rakion dying with that of a Giant Rakion dying."}}
            For Each item In texts
                ' Each click opens a message box that CloseModal closes; its text must match only
                ' the entry for that item.
                Assert.Equal(item.Value, MessageOf(CloseModal(AddressOf item.Key.PerformClick)))
            Next
        End Using
    End Sub

    <Fact>
    Sub ApplyWritesModsForTickedBoxesAndOriginalsForTheRest()
        Dim folder As String = NewFolder()
        ' No Using here, since a successful Apply disposes the form, as checked below.
        Dim form As Form1 = Opened()
        ' With no folder named, Apply asks for one and writes nothing.
        form.TextBox1.Text = ""
        Assert.Equal("Select your Redmoon folder.", MessageOf(CloseModal(AddressOf form.Button2.PerformClick)))
        ' A refused Apply leaves the form open for a second try.
        Assert.False(form.IsDisposed)
        form.TextBox1.Text = folder
        form.CheckBox1.Checked = True
        form.CheckBox3.Checked = True
        form.CheckBox5.Checked = True
        form.CheckBox6.Checked = True
        form.CheckBox2.Checked = False
        form.CheckBox4.Checked = False
        form.CheckBox7.Checked = False
        form.ComboBox1.Text = "Windowed"
        form.ComboBox2.Text = "Leaf Icon"
        ' Boxes 1, 3, 5 and 6 are ticked and 2, 4 and 7 are not, so both outcomes are written in
        ' one Apply.
        Dim done As Form = CloseModal(AddressOf form.Button2.PerformClick)

        Assert.Equal("Settings applied. Restart Redmoon for changes to take effect.", MessageOf(done))
        Assert.True(form.IsDisposed)
        ' Each written file holds the name of the resource copied into it, so the content shows
        ' which of the two versions was written; an added "o" matches the unticked boxes.
        Assert.Equal("bul00017.rle", Read(folder, "RLEs", "Bul", "bul00017.rle"))
        Assert.Equal("obj00030o.rle", Read(folder, "RLEs", "Obj", "obj00030.rle"))
        Assert.Equal("snd00067.rms", Read(folder, "RLEs", "SND", "snd00067.rms"))
        Assert.Equal("snd00068.rms", Read(folder, "RLEs", "SND", "snd00068.rms"))
        Assert.Equal("snd00136o.rms", Read(folder, "RLEs", "SND", "snd00136.rms"))
        Assert.Equal("Item01.rmi", Read(folder, "DATAs", "Info", "Item01.rmi"))
        Assert.Equal("snd00288o.rms", Read(folder, "RLEs", "SND", "snd00288.rms"))
        Dim music() As String = Directory.GetFiles(IO.Path.Combine(folder, "RLEs", "Mid"))
        ' Every one of the 48 music files must hold its own name, the result when box 6 is ticked,
        ' which the next test checks against "Rm018o.MID".
        Assert.Equal(48, music.Length)
        For Each target As String In music
            Assert.Equal(IO.Path.GetFileName(target), File.ReadAllText(target))
        Next
        ' "Windowed" puts Main.Window.dll in place as Main.dll, and "Leaf Icon" writes
        ' heroleaf.rle as int00072.rle.
        Assert.Equal("Main.Window.dll", Read(folder, "Main.dll"))
        Assert.Equal("heroleaf.rle", Read(folder, "RLEs", "Int", "int00072.rle"))
    End Sub

    <Fact>
    Sub ApplyWithPlaceholdersLeavesMainDllAndTheHeroIconAlone()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Opened()
        form.TextBox1.Text = folder
        form.CheckBox6.Checked = False
        ' Index 0 is the placeholder in both combo boxes, so neither a mode nor an icon is chosen.
        form.ComboBox1.SelectedIndex = 0
        form.ComboBox2.SelectedIndex = 0
        CloseModal(AddressOf form.Button2.PerformClick)

        Assert.Equal("Rm018o.MID", Read(folder, "RLEs", "Mid", "Rm018.MID"))
        ' With the placeholders, neither Main.dll nor the icon file may be created.
        Assert.False(File.Exists(IO.Path.Combine(folder, "Main.dll")))
        Assert.False(File.Exists(IO.Path.Combine(folder, "RLEs", "Int", "int00072.rle")))
    End Sub

    <Fact>
    Sub SaveToDiskReplacesTheWholeFileAndSkipsUnknownNames()
        Dim folder As String = NewFolder()
        Dim target As String = IO.Path.Combine(folder, "bul00017.rle")
        ' The old content is longer than the new, so any leftover tail would fail the check below.
        File.WriteAllText(target, "a longer file left by an earlier copy")
        ' The form is never shown; SaveToDisk must work without Load having run.
        Using form As New Form1
            ' An upper-case name still finds the resource, and the text written is its lower-case
            ' name.
            form.SaveToDisk("BUL00017O.RLE", target)
            form.SaveToDisk("nothing.rle", IO.Path.Combine(folder, "nothing.rle"))
        End Using
        Assert.Equal("bul00017o.rle", File.ReadAllText(target))
        ' An unknown name must create no file.
        Assert.False(File.Exists(IO.Path.Combine(folder, "nothing.rle")))
    End Sub

    <Fact>
    Sub EachHelpPreviewWindowShowsItsPicture()
        Using form As Form1 = Opened()
            For Each item As ToolStripMenuItem In {form.CanonBulletModToolStripMenuItem, form.CartoonBAToolStripMenuItem,
                                                   form.HeroIcon1ToolStripMenuItem, form.HeroIcon2ToolStripMenuItem,
                                                   form.HeroIcon3ToolStripMenuItem, form.HeroIcon4ToolStripMenuItem,
                                                   form.HeroIcon5ToolStripMenuItem, form.HeroIcon6ToolStripMenuItem,
                                                   form.LeafIconToolStripMenuItem, form.RogerIconToolStripMenuItem}
                item.PerformClick()
                ' The preview is not modal, so it is found as the last form opened, and Using
                ' closes it before the next click.
                Using preview As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                    ' Single requires exactly one PictureBox, and it must have an image loaded.
                    Assert.NotNull(preview.Controls.OfType(Of PictureBox)().Single().Image)
                End Using
            Next
        End Using
    End Sub
End Class
