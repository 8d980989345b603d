' Installs optional game file changes by copying resources embedded in the executable into a game
' folder the user picks. Button1 picks the folder into TextBox1 and pre-creates the RLEs and DATAs
' folder tree. Button2 rebuilds that tree if needed, then calls SaveToDisk once per target file to
' write either a modified resource or its o-suffixed counterpart over the game's file. SaveToDisk
' finds a manifest resource by a case-insensitive substring match and copies its bytes to a path.
' Form1_Load restores the checkbox, combo and folder state from My.Settings, and Form1_FormClosing
' writes it back, so choices carry over between runs.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Scans the assembly's manifest resource names in order and stops at the first whose
    ''' lowercased name contains the lowercased resourceName, so a name with a prefix before the
    ''' file name still matches. If nothing matches, no file is written and no error is raised, and
    ''' any existing file at savepath stays as it was. Because matching is by substring, a
    ''' resourceName must not occur inside a resource name listed earlier, or that other resource is
    ''' copied instead.
    ''' </summary>
    Sub SaveToDisk(ByVal resourceName As String, ByVal savepath As String)
        'variables
        Dim resource As System.IO.Stream
        Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim manifestName As String
        For Each manifestName In assembly.GetManifestResourceNames()
            ' Example: resourceName "Hero1.rle" is lowered to "hero1.rle" and matches a manifest
            ' name such as "x.Hero1.rle", but not "x.hero10.rle", because the ".rle" that follows
            ' "hero1" breaks the substring.
            If manifestName.ToLower().IndexOf(resourceName.ToLower()) <> -1 Then
                resource = assembly.GetManifestResourceStream(manifestName)
                ' The Using disposes the resource stream after the copy. If
                ' GetManifestResourceStream returned Nothing, the If below skips the copy, but the
                ' loop still exits, so no later name is tried.
                Using resource
                    If Not resource Is Nothing Then
                        'Create file to disk
                        Using reader As System.IO.BinaryReader = New System.IO.BinaryReader(resource)
                            ' Reads the whole resource in one call, sized by the stream's Length,
                            ' so the file is written from a single in-memory buffer.
                            Dim data As Byte() = reader.ReadBytes(resource.Length)
                            ' FileMode.Create makes a new file or truncates an existing one, so
                            ' each call fully replaces the target. The containing folder must
                            ' already exist, which is why Button2 creates the tree before any
                            ' call.
                            Using file As System.IO.FileStream = New System.IO.FileStream(savepath, System.IO.FileMode.Create)
                                Using writer As System.IO.BinaryWriter = New System.IO.BinaryWriter(file)
                                    writer.Write(data)
                                End Using
                            End Using
                        End Using

                    End If
                End Using
                ' Only the first matching resource is written, even when several manifest names
                ' contain resourceName.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Try wraps only the folder dialog. The Catch creates the two top-level folders only if
    ''' showing the dialog throws, while the Finally creates the six leaf folders on every click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try
            With FolderBrowserDialog1
                .RootFolder = System.Environment.SpecialFolder.Desktop
                ' Pre-selects a fixed default path, so accepting the dialog without browsing puts
                ' that path into TextBox1.
                .SelectedPath = "C:\Redmoon\"
                .Description = "Select your Redmoon folder."
                ' On Cancel, TextBox1 keeps its earlier value, which may be the path restored from
                ' My.Settings at load.
                If .ShowDialog = DialogResult.OK Then TextBox1.Text = .SelectedPath
            End With
        Catch
            Dim path As String = TextBox1.Text
            Dim dtbase As String = "\DATAs"
            Dim rlebase As String = "\RLEs"

            ' Exists is checked first, although CreateDirectory also returns without error when
            ' the folder already exists.
            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & rlebase) Then
                System.IO.Directory.CreateDirectory(path & rlebase)
            End If

            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & dtbase) Then
                System.IO.Directory.CreateDirectory(path & dtbase)
            End If
        Finally
            ' These run even after Cancel, so they create the tree under the current TextBox1
            ' text. If that text is empty, nothing is created, as each path would start with "\"
            ' and resolve to the root of the current drive.
            Dim inte As String = "\RLEs\Int"
            Dim mid As String = "\RLEs\Mid"
            Dim inf As String = "\DATAs\Info"
            Dim snd As String = "\RLEs\SND"
            Dim obj As String = "\RLEs\Obj"
            Dim bul As String = "\RLEs\Bul"
            Dim path As String = TextBox1.Text

            ' CreateDirectory also creates any missing parent. Making RLEs\Int here creates RLEs,
            ' and DATAs\Info creates DATAs, so the top-level folders exist after this block even
            ' when the Catch never ran.
            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & inte) Then
                System.IO.Directory.CreateDirectory(path & inte)
            End If

            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & mid) Then
                System.IO.Directory.CreateDirectory(path & mid)
            End If

            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & inf) Then
                System.IO.Directory.CreateDirectory(path & inf)
            End If

            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & snd) Then
                System.IO.Directory.CreateDirectory(path & snd)
            End If

            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & obj) Then
                System.IO.Directory.CreateDirectory(path & obj)
            End If

            If path.Trim() <> "" AndAlso Not System.IO.Directory.Exists(path & bul) Then
                System.IO.Directory.CreateDirectory(path & bul)
            End If
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is the placeholder entry in both lists ("(Select Mode)" and "(Pick Hero Icon)").
        ' Button2 matches neither placeholder, so leaving one selected leaves Main.dll or
        ' int00072.rle untouched.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ' Restores the seven mod toggles saved by Form1_FormClosing. Button2 reads them to choose
        ' between each modified resource and its o-suffixed one.
        CheckBox1.Checked = My.Settings.Checkb
        CheckBox2.Checked = My.Settings.Checkb2
        CheckBox3.Checked = My.Settings.Checkb3
        CheckBox4.Checked = My.Settings.Checkb4
        CheckBox5.Checked = My.Settings.Checkb5
        CheckBox6.Checked = My.Settings.Checkb6
        CheckBox7.Checked = My.Settings.Checkb7
        ' Runs after the SelectedIndex lines so that a saved choice replaces the placeholder.
        ' Reversing the order would reset both lists to the placeholder on every start.
        ComboBox1.Text = My.Settings.combo1
        ComboBox2.Text = My.Settings.combo2
        ' A restored folder path lets Button2 run without the folder dialog being opened first.
        TextBox1.Text = My.Settings.text
    End Sub

    ''' <summary>
    ''' Builds the folder tree, writes one file per toggle and per combo choice, then closes the
    ''' form. Every click rewrites all toggle-controlled files, whether or not a toggle changed
    ''' since the last run.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dt As String = "\DATAs"
        Dim rle As String = "\RLEs"
        Dim int As String = "\RLEs\Int"
        Dim mid As String = "\RLEs\Mid"
        Dim inf As String = "\DATAs\Info"
        Dim snd As String = "\RLEs\SND"
        Dim obj As String = "\RLEs\Obj"
        Dim bul As String = "\RLEs\Bul"

        Dim path As String = TextBox1.Text
        ' The check uses Trim, so a path of spaces alone also counts as no folder chosen, and
        ' nothing is created or written.
        If path.Trim() = "" Then
            MsgBox("Select your Redmoon folder.")
            Exit Sub
        End If
        ' These eight folders cover every destination used below, so SaveToDisk never writes into
        ' a missing folder.
        If Not System.IO.Directory.Exists(path & rle) Then
            System.IO.Directory.CreateDirectory(path & rle)
        End If
        If Not System.IO.Directory.Exists(path & dt) Then
            System.IO.Directory.CreateDirectory(path & dt)
        End If
        If Not System.IO.Directory.Exists(path & int) Then
            System.IO.Directory.CreateDirectory(path & int)
        End If
        If Not System.IO.Directory.Exists(path & mid) Then
            System.IO.Directory.CreateDirectory(path & mid)
        End If
        If Not System.IO.Directory.Exists(path & inf) Then
            System.IO.Directory.CreateDirectory(path & inf)
        End If
        If Not System.IO.Directory.Exists(path & snd) Then
            System.IO.Directory.CreateDirectory(path & snd)
        End If
        If Not System.IO.Directory.Exists(path & obj) Then
            System.IO.Directory.CreateDirectory(path & obj)
        End If
        If Not System.IO.Directory.Exists(path & bul) Then
            System.IO.Directory.CreateDirectory(path & bul)
        End If

        '---------------------------------------------------

        'bul-rles
        If CheckBox1.Checked = True Then
            ' Both branches write the same destination name. Checked writes the resource without
            ' the o suffix, and unchecked writes the one with it, so clearing a toggle and
            ' applying again replaces the file with the o-suffixed copy. The ElseIf tests the
            ' exact opposite of the If, so one branch always runs.
            SaveToDisk("bul00017.rle", (TextBox1.Text & bul & "\bul00017.rle"))
        ElseIf CheckBox1.Checked = False Then
            SaveToDisk("bul00017o.rle", (TextBox1.Text & bul & "\bul00017.rle"))
        End If

        '---------------------------------------------------

        'obj-rles
        If CheckBox2.Checked = True Then
            ' Same checked or o-suffixed pair as above, here for obj00030.rle in the Obj folder.
            SaveToDisk("obj00030.rle", (TextBox1.Text & obj & "\obj00030.rle"))
        ElseIf CheckBox2.Checked = False Then
            SaveToDisk("obj00030o.rle", (TextBox1.Text & obj & "\obj00030.rle"))
        End If

        '---------------------------------------------------

        'snd-rles
        If CheckBox3.Checked = True Then 'Sound Mods
            ' One toggle controls two sound files, and both are written from the same variant on
            ' each click.
            SaveToDisk("snd00067.rms", (TextBox1.Text & snd & "\snd00067.rms"))
            SaveToDisk("snd00068.rms", (TextBox1.Text & snd & "\snd00068.rms"))
        ElseIf CheckBox3.Checked = False Then
            SaveToDisk("snd00067o.rms", (TextBox1.Text & snd & "\snd00067.rms"))
            SaveToDisk("snd00068o.rms", (TextBox1.Text & snd & "\snd00068.rms"))
        End If

        If CheckBox4.Checked = True Then 'Login Sound Disabler
            SaveToDisk("snd00136.rms", (TextBox1.Text & snd & "\snd00136.rms"))
        ElseIf CheckBox4.Checked = False Then
            SaveToDisk("snd00136o.rms", (TextBox1.Text & snd & "\snd00136.rms"))
        End If

        '---------------------------------------------------

        If CheckBox5.Checked = True Then 'M9 Mag Fix
            ' This target lives under DATAs\Info rather than an RLEs folder, so it depends on the
            ' Info folder created above.
            SaveToDisk("Item01.rmi", (TextBox1.Text & inf & "\Item01.rmi"))
        ElseIf CheckBox5.Checked = False Then
            SaveToDisk("Item01o.rmi", (TextBox1.Text & inf & "\Item01.rmi"))
        End If

        '---------------------------------------------------

        'mid-mids
        If CheckBox6.Checked = True Then 'Music Mods
            ' Writes 48 music files, 001 through 048. The mixed letter case does not affect
            ' finding the resource, because SaveToDisk lowercases both names, but each destination
            ' keeps the case given here.
            SaveToDisk("Rm001.mid", (TextBox1.Text & mid & "\Rm001.mid"))
            SaveToDisk("Rm002.mid", (TextBox1.Text & mid & "\Rm002.mid"))
            SaveToDisk("Rm003.mid", (TextBox1.Text & mid & "\Rm003.mid"))
            SaveToDisk("Rm004.mid", (TextBox1.Text & mid & "\Rm004.mid"))
            SaveToDisk("Rm005.mid", (TextBox1.Text & mid & "\Rm005.mid"))
            SaveToDisk("Rm006.mid", (TextBox1.Text & mid & "\Rm006.mid"))
            SaveToDisk("Rm007.mid", (TextBox1.Text & mid & "\Rm007.mid"))
            SaveToDisk("Rm008.mid", (TextBox1.Text & mid & "\Rm008.mid"))
            SaveToDisk("Rm009.mid", (TextBox1.Text & mid & "\Rm009.mid"))
            SaveToDisk("Rm010.mid", (TextBox1.Text & mid & "\Rm010.mid"))
            SaveToDisk("Rm011.mid", (TextBox1.Text & mid & "\Rm011.mid"))
            SaveToDisk("Rm012.mid", (TextBox1.Text & mid & "\Rm012.mid"))
            SaveToDisk("Rm013.mid", (TextBox1.Text & mid & "\Rm013.mid"))
            SaveToDisk("Rm014.mid", (TextBox1.Text & mid & "\Rm014.mid"))
            SaveToDisk("Rm015.mid", (TextBox1.Text & mid & "\Rm015.mid"))
            SaveToDisk("Rm016.mid", (TextBox1.Text & mid & "\Rm016.mid"))
            SaveToDisk("Rm017.mid", (TextBox1.Text & mid & "\Rm017.mid"))
            SaveToDisk("Rm018.MID", (TextBox1.Text & mid & "\Rm018.MID"))
            SaveToDisk("Rm019.MID", (TextBox1.Text & mid & "\Rm019.MID"))
            SaveToDisk("Rm020.MID", (TextBox1.Text & mid & "\Rm020.MID"))
            SaveToDisk("Rm021.MID", (TextBox1.Text & mid & "\Rm021.MID"))
            SaveToDisk("Rm022.MID", (TextBox1.Text & mid & "\Rm022.MID"))
            SaveToDisk("Rm023.MID", (TextBox1.Text & mid & "\Rm023.MID"))
            SaveToDisk("Rm024.MID", (TextBox1.Text & mid & "\Rm024.MID"))
            SaveToDisk("Rm025.MID", (TextBox1.Text & mid & "\Rm025.MID"))
            SaveToDisk("Rm026.MID", (TextBox1.Text & mid & "\Rm026.MID"))
            SaveToDisk("Rm027.MID", (TextBox1.Text & mid & "\Rm027.MID"))
            SaveToDisk("Rm028.MID", (TextBox1.Text & mid & "\Rm028.MID"))
            SaveToDisk("rm029.mid", (TextBox1.Text & mid & "\rm029.mid"))
            SaveToDisk("rm030.mid", (TextBox1.Text & mid & "\rm030.mid"))
            SaveToDisk("rm031.mid", (TextBox1.Text & mid & "\rm031.mid"))
            SaveToDisk("rm032.mid", (TextBox1.Text & mid & "\rm032.mid"))
            SaveToDisk("rm033.mid", (TextBox1.Text & mid & "\rm033.mid"))
            SaveToDisk("rm034.mid", (TextBox1.Text & mid & "\rm034.mid"))
            SaveToDisk("Rm035.mid", (TextBox1.Text & mid & "\Rm035.mid"))
            SaveToDisk("rm036.mid", (TextBox1.Text & mid & "\rm036.mid"))
            SaveToDisk("rm037.mid", (TextBox1.Text & mid & "\rm037.mid"))
            SaveToDisk("rm038.mid", (TextBox1.Text & mid & "\rm038.mid"))
            SaveToDisk("rm039.mid", (TextBox1.Text & mid & "\rm039.mid"))
            SaveToDisk("rm040.mid", (TextBox1.Text & mid & "\rm040.mid"))
            SaveToDisk("rm041.mid", (TextBox1.Text & mid & "\rm041.mid"))
            SaveToDisk("rm042.mid", (TextBox1.Text & mid & "\rm042.mid"))
            SaveToDisk("rm043.mid", (TextBox1.Text & mid & "\rm043.mid"))
            SaveToDisk("rm044.mid", (TextBox1.Text & mid & "\rm044.mid"))
            SaveToDisk("rm045.mid", (TextBox1.Text & mid & "\rm045.mid"))
            SaveToDisk("rm046.mid", (TextBox1.Text & mid & "\rm046.mid"))
            SaveToDisk("Rm047.mid", (TextBox1.Text & mid & "\Rm047.mid"))
            SaveToDisk("rm048.mid", (TextBox1.Text & mid & "\rm048.mid"))
        ElseIf CheckBox6.Checked = False Then
            ' Writes the o-suffixed resource for each of the same 48 names to the same
            ' destinations, so every entry here must stay paired with its counterpart in the
            ' checked list.
            SaveToDisk("Rm001o.mid", (TextBox1.Text & mid & "\Rm001.mid"))
            SaveToDisk("Rm002o.mid", (TextBox1.Text & mid & "\Rm002.mid"))
            SaveToDisk("Rm003o.mid", (TextBox1.Text & mid & "\Rm003.mid"))
            SaveToDisk("Rm004o.mid", (TextBox1.Text & mid & "\Rm004.mid"))
            SaveToDisk("Rm005o.mid", (TextBox1.Text & mid & "\Rm005.mid"))
            SaveToDisk("Rm006o.mid", (TextBox1.Text & mid & "\Rm006.mid"))
            SaveToDisk("Rm007o.mid", (TextBox1.Text & mid & "\Rm007.mid"))
            SaveToDisk("Rm008o.mid", (TextBox1.Text & mid & "\Rm008.mid"))
            SaveToDisk("Rm009o.mid", (TextBox1.Text & mid & "\Rm009.mid"))
            SaveToDisk("Rm010o.mid", (TextBox1.Text & mid & "\Rm010.mid"))
            SaveToDisk("Rm011o.mid", (TextBox1.Text & mid & "\Rm011.mid"))
            SaveToDisk("Rm012o.mid", (TextBox1.Text & mid & "\Rm012.mid"))
            SaveToDisk("Rm013o.mid", (TextBox1.Text & mid & "\Rm013.mid"))
            SaveToDisk("Rm014o.mid", (TextBox1.Text & mid & "\Rm014.mid"))
            SaveToDisk("Rm015o.mid", (TextBox1.Text & mid & "\Rm015.mid"))
            SaveToDisk("Rm016o.mid", (TextBox1.Text & mid & "\Rm016.mid"))
            SaveToDisk("Rm017o.mid", (TextBox1.Text & mid & "\Rm017.mid"))
            SaveToDisk("Rm018o.MID", (TextBox1.Text & mid & "\Rm018.MID"))
            SaveToDisk("Rm019o.MID", (TextBox1.Text & mid & "\Rm019.MID"))
            SaveToDisk("Rm020o.MID", (TextBox1.Text & mid & "\Rm020.MID"))
            SaveToDisk("Rm021o.MID", (TextBox1.Text & mid & "\Rm021.MID"))
            SaveToDisk("Rm022o.MID", (TextBox1.Text & mid & "\Rm022.MID"))
            SaveToDisk("Rm023o.MID", (TextBox1.Text & mid & "\Rm023.MID"))
            SaveToDisk("Rm024o.MID", (TextBox1.Text & mid & "\Rm024.MID"))
            SaveToDisk("Rm025o.MID", (TextBox1.Text & mid & "\Rm025.MID"))
            SaveToDisk("Rm026o.MID", (TextBox1.Text & mid & "\Rm026.MID"))
            SaveToDisk("Rm027o.MID", (TextBox1.Text & mid & "\Rm027.MID"))
            SaveToDisk("Rm028o.MID", (TextBox1.Text & mid & "\Rm028.MID"))
            SaveToDisk("rm029o.mid", (TextBox1.Text & mid & "\rm029.mid"))
            SaveToDisk("rm030o.mid", (TextBox1.Text & mid & "\rm030.mid"))
            SaveToDisk("rm031o.mid", (TextBox1.Text & mid & "\rm031.mid"))
            SaveToDisk("rm032o.mid", (TextBox1.Text & mid & "\rm032.mid"))
            SaveToDisk("rm033o.mid", (TextBox1.Text & mid & "\rm033.mid"))
            SaveToDisk("rm034o.mid", (TextBox1.Text & mid & "\rm034.mid"))
            SaveToDisk("Rm035o.mid", (TextBox1.Text & mid & "\Rm035.mid"))
            SaveToDisk("rm036o.mid", (TextBox1.Text & mid & "\rm036.mid"))
            SaveToDisk("rm037o.mid", (TextBox1.Text & mid & "\rm037.mid"))
            SaveToDisk("rm038o.mid", (TextBox1.Text & mid & "\rm038.mid"))
            SaveToDisk("rm039o.mid", (TextBox1.Text & mid & "\rm039.mid"))
            SaveToDisk("rm040o.mid", (TextBox1.Text & mid & "\rm040.mid"))
            SaveToDisk("rm041o.mid", (TextBox1.Text & mid & "\rm041.mid"))
            SaveToDisk("rm042o.mid", (TextBox1.Text & mid & "\rm042.mid"))
            SaveToDisk("rm043o.mid", (TextBox1.Text & mid & "\rm043.mid"))
            SaveToDisk("rm044o.mid", (TextBox1.Text & mid & "\rm044.mid"))
            SaveToDisk("rm045o.mid", (TextBox1.Text & mid & "\rm045.mid"))
            SaveToDisk("rm046o.mid", (TextBox1.Text & mid & "\rm046.mid"))
            SaveToDisk("Rm047o.mid", (TextBox1.Text & mid & "\Rm047.mid"))
            SaveToDisk("rm048o.mid", (TextBox1.Text & mid & "\rm048.mid"))
        End If

        '---------------------------------------------------

        'snd-rms
        If CheckBox7.Checked = True Then 'Rakion Death Sound Changer
            ' Same pair pattern as the other toggles, for snd00288.rms in the SND folder.
            SaveToDisk("snd00288.rms", (TextBox1.Text & snd & "\snd00288.rms"))
        ElseIf CheckBox7.Checked = False Then
            SaveToDisk("snd00288o.rms", (TextBox1.Text & snd & "\snd00288.rms"))
        End If

        '----------------------------------------------------
        '----------------------------------------------------

        If ComboBox1.Text = "Full Screen" = True Then
            SaveToDisk("Main.Full.dll", (TextBox1.Text & "\Main.dll"))
        End If
        If ComboBox1.Text = "Windowed" = True Then
            SaveToDisk("Main.Window.dll", (TextBox1.Text & "\Main.dll"))
        End If
        If ComboBox1.Text = "Full Screen (Alt Mod)" = True Then
            SaveToDisk("Main.Full.Alt.dll", (TextBox1.Text & "\Main.dll"))
        End If
        If ComboBox1.Text = "Windowed (Alt Mod)" = True Then
            SaveToDisk("Main.Window.Alt.dll", (TextBox1.Text & "\Main.dll"))
        End If
        ' Each icon choice overwrites the same int00072.rle in RLEs\Int. "Original Icon" writes
        ' heroo.rle, following the o-suffix naming of the unchecked toggles.
        If ComboBox2.Text = "Original Icon" = True Then
            SaveToDisk("heroo.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Hero Icon 1" = True Then
            SaveToDisk("hero1.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Hero Icon 2" = True Then
            SaveToDisk("hero2.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Hero Icon 3" = True Then
            SaveToDisk("hero3.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Hero Icon 4" = True Then
            SaveToDisk("hero4.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Hero Icon 5" = True Then
            SaveToDisk("hero5.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Hero Icon 6" = True Then
            SaveToDisk("hero6.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Leaf Icon" = True Then
            SaveToDisk("heroleaf.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If
        If ComboBox2.Text = "Roger Icon" = True Then
            SaveToDisk("heroroger.rle", (TextBox1.Text & int & "\int00072.rle"))
        End If

        ' Me.Close raises FormClosing, which copies the current choices into My.Settings, so the
        ' next start shows what was just applied.
        MsgBox("Settings applied. Restart Redmoon for changes to take effect.", , "Done!")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each click creates and shows a new non-modal form instance. Repeated clicks open more
    ''' windows, and Form1 stays usable.
    ''' </summary>
    Private Sub HeroIcon1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeroIcon1ToolStripMenuItem.Click
        Dim f As Form = New Form2
        f.Show()
    End Sub

    Private Sub HeroIcon2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeroIcon2ToolStripMenuItem.Click
        Dim f As Form = New Form3
        f.Show()
    End Sub

    Private Sub HeroIcon3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeroIcon3ToolStripMenuItem.Click
        Dim f As Form = New Form4
        f.Show()
    End Sub

    Private Sub HeroIcon4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeroIcon4ToolStripMenuItem.Click
        Dim f As Form = New Form5
        f.Show()
    End Sub

    Private Sub HeroIcon5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeroIcon5ToolStripMenuItem.Click
        Dim f As Form = New Form6
        f.Show()
    End Sub

    Private Sub HeroIcon6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeroIcon6ToolStripMenuItem.Click
        Dim f As Form = New Form7
        f.Show()
    End Sub

    Private Sub LeafIconToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeafIconToolStripMenuItem.Click
        Dim f As Form = New Form8
        f.Show()
    End Sub

    Private Sub RogerIconToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RogerIconToolStripMenuItem.Click
        Dim f As Form = New Form9
        f.Show()
    End Sub

    ''' <summary>
    ''' Same pattern as the icon menu items: a new non-modal instance on each click.
    ''' </summary>
    Private Sub CanonBulletModToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanonBulletModToolStripMenuItem.Click
        Dim f As Form = New Form10

        f.Show()
    End Sub

    Private Sub CartoonBAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CartoonBAToolStripMenuItem.Click
        Dim f As Form = New Form11

        f.Show()
    End Sub

    Private Sub IdleSoundModToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdleSoundModToolStripMenuItem.Click
        ' These description items only show a message box and change no files or settings.
        MsgBox("Removes Kitara and Lunarena's idle sounds.")
    End Sub

    Private Sub LoginSoundDisablerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginSoundDisablerToolStripMenuItem.Click
        MsgBox("Removes the login screen music.")
    End Sub

    Private Sub M9DisablerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M9DisablerToolStripMenuItem.Click
        MsgBox("Reduces M9 normal attack to 1 cell so you do not accidentally attack while running.")
    End Sub

    Private Sub MMXMusicModToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMXMusicModToolStripMenuItem.Click
        MsgBox("Replaces Redmoon music with MegaManX music.")
    End Sub

    Private Sub RakionSoundModToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RakionSoundModToolStripMenuItem.Click
        MsgBox("Replaces the sound of Rakion dying with that of a Giant Rakion dying.")
    End Sub

    Private Sub AltModToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltModToolStripMenuItem.Click
        MsgBox("Reverses the function of Alt. Alt Up = run and Alt Down = walk.")
    End Sub

    ''' <summary>
    ''' Copies every toggle, both combo texts and the folder path into My.Settings, mirroring
    ''' Form1_Load field for field. A control added to one method needs the matching line in the
    ''' other, or its state will not survive a restart.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.Checkb = CheckBox1.Checked
        My.Settings.Checkb2 = CheckBox2.Checked
        My.Settings.Checkb3 = CheckBox3.Checked
        My.Settings.Checkb4 = CheckBox4.Checked
        My.Settings.Checkb5 = CheckBox5.Checked
        My.Settings.Checkb6 = CheckBox6.Checked
        My.Settings.Checkb7 = CheckBox7.Checked
        My.Settings.combo1 = ComboBox1.Text
        My.Settings.combo2 = ComboBox2.Text
        My.Settings.text = TextBox1.Text
    End Sub
End Class
