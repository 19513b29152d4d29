' Drives Form1 as a person would; paths are given with backslashes (run with MONO_IOMAP=all).
Public Class Form1Tests

    ''' <summary>
    ''' Show creates the window and raises Load before any test reads or changes a control; each
    ''' caller disposes the form with Using.
    ''' </summary>
    Private Shared Function ShownForm() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Searches only the form's direct child controls by name. The result is Object, so callers set
    ''' SelectedIndex and Text and call PerformClick late bound, which needs Option Strict Off.
    ''' </summary>
    Private Shared Function Ctl(f As Form, name As String) As Object
        Return f.Controls(name)
    End Function

    ''' <summary>
    ''' Gives the display strings of the items in list order, so they compare directly with string
    ''' arrays.
    ''' </summary>
    Private Shared Function Names(box As ListBox) As String()
        Return box.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    ' A new folder under the temporary folder, written with backslashes and ending in "\".
    Private Shared Function NewFolder(ParamArray files As String()) As String
        ' GetRandomFileName gives a fresh name on each call, so no two tests share a folder.
        Dim folder = (Path.GetTempPath() & Path.GetRandomFileName() & "/").Replace("/", "\")
        Directory.CreateDirectory(folder)
        For Each name In files
            ' Each file holds its own name as content, so later asserts that read a renamed or
            ' copied file show which original it came from.
            File.WriteAllText(folder & name, name)
        Next
        Return folder
    End Function

    <Fact>
    Public Sub StartShowsForm1WithBothListsFilled()
        ' The application class is reached by name through reflection, and CreateInstance with
        ' True allows its non-public constructor.
        Dim appType = GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication")
        Dim app = Activator.CreateInstance(appType, True)
        ' This call runs first so that MainForm, read on the next line, has been set.
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Using f As Form1 = appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
            f.Show()
            ' The expected source entries are fixed drive and folder names, the same on every
            ' machine.
            Assert.Equal({"C:\", "D:\", "E:\", "F:\musik_mp3\", "E:\Tintenherz\", "F:\", "G:\"}, Names(Ctl(f, "ListBox3")))
            Assert.Equal({"E:\", "F:\", "G:\"}, Names(Ctl(f, "ListBox4")))
        End Using
    End Sub

    <Fact>
    Public Sub PickingSourceAndDestinationFillsTheBoxes()
        Using f = ShownForm()
            ' Index 3 is "F:\musik_mp3\", and picking it puts that exact entry into TextBox1.
            Ctl(f, "ListBox3").SelectedIndex = 3
            Assert.Equal("F:\musik_mp3\", Ctl(f, "TextBox1").Text)
            ' Index 1 of the destination list is "F:\", yet TextBox2 ends up as "F:\CD01", so the
            ' form appends a CD folder name.
            Ctl(f, "ListBox4").SelectedIndex = 1
            Assert.Equal("F:\CD01", Ctl(f, "TextBox2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshListsSourceSortedAndDestinationMp3s()
        Dim source = NewFolder("c.mp3", "a.txt", "b.mp3")
        Dim destination = NewFolder("x.mp3", "y.txt")
        Using f = ShownForm()
            Ctl(f, "TextBox1").Text = source
            ' The destination has no closing backslash, and its list shows only x.mp3 and skips
            ' y.txt.
            Ctl(f, "TextBox2").Text = destination.TrimEnd("\"c)
            Ctl(f, "Button2").PerformClick()
            Assert.Equal({"a.txt", "b.mp3", "c.mp3"}, Names(Ctl(f, "ListBox1")))
            Assert.Equal({"x.mp3"}, Names(Ctl(f, "ListBox2")))
            Assert.Equal(Color.LightGray, Ctl(f, "Button2").BackColor)

            ' Without a closing "\" the last part is a name prefix.
            Ctl(f, "TextBox1").Text = source & "b"
            Ctl(f, "Button2").PerformClick()
            Assert.Equal({"b.mp3"}, Names(Ctl(f, "ListBox1")))
        End Using
    End Sub

    <Fact>
    Public Sub CopyCopiesListedFilesFromTheSourceFolder()
        Dim source = NewFolder("1a.mp3", "1b.mp3", "2.mp3")
        ' Called with no files, this makes an empty destination folder; the trailing backslash is
        ' trimmed to match the form's destination text.
        Dim destination = NewFolder().TrimEnd("\"c)
        Using f = ShownForm()
            ' The prefix "1" limits the listed files to 1a.mp3 and 1b.mp3, so the copy must leave
            ' 2.mp3 behind.
            Ctl(f, "TextBox1").Text = source & "1"
            Ctl(f, "TextBox2").Text = destination
            Ctl(f, "Button2").PerformClick()
            Ctl(f, "Button1").PerformClick()
            Assert.Equal("1a.mp3", File.ReadAllText(destination & "\1a.mp3"))
            Assert.Equal("1b.mp3", File.ReadAllText(destination & "\1b.mp3"))
            Assert.False(File.Exists(destination & "\2.mp3"))
            Assert.Equal({"1a.mp3", "1b.mp3"}, Names(Ctl(f, "ListBox2")))
            Assert.Equal(Color.LightPink, Ctl(f, "Button2").BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub TwentyCdFoldersAreMadeAndExistingOnesKept()
        ' The destination text is a folder, or a CD folder in it as the destination list gives.
        For Each cd In {"", "CD01"}
            Dim destination = NewFolder()
            ' CD05 exists with a file beforehand, to check that making the CD folders leaves it
            ' and its content alone.
            Directory.CreateDirectory(destination & "CD05")
            File.WriteAllText(destination & "CD05\keep.mp3", "keep")
            Using f = ShownForm()
                Ctl(f, "TextBox2").Text = destination & cd
                Ctl(f, "Button5").PerformClick()
            End Using
            For i = 1 To 20
                Assert.True(Directory.Exists(destination & "CD" & i.ToString("00")))
            Next
            ' Exactly twenty subfolders must exist, even when the text ended in CD01, so the CD
            ' folders are made beside it, not inside it.
            Assert.Equal(20, Directory.GetDirectories(destination).Length)
            Assert.Equal("keep", File.ReadAllText(destination & "CD05\keep.mp3"))
        Next
    End Sub

    <Fact>
    Public Sub ReplacePadsASingleDigitAfterTheSeparator()
        ' The source text is a folder, or a name prefix in it.
        For Each prefix In {"", "Teil"}
            ' "5" is a single digit and needs padding; "12" already has two digits and must stay
            ' as it is.
            Dim source = NewFolder("Teil - 5 a.mp3", "Teil - 12 b.mp3")
            Using f = ShownForm()
                Ctl(f, "TextBox1").Text = source & prefix
                Ctl(f, "Button2").PerformClick()
                Ctl(f, "Button3").PerformClick()
                Assert.Equal(Color.LightPink, Ctl(f, "Button2").BackColor)
            End Using
            ' The content is still "Teil - 5 a.mp3", so the file was renamed, not written anew.
            Assert.Equal("Teil - 5 a.mp3", File.ReadAllText(source & "Teil - 05 a.mp3"))
            Assert.True(File.Exists(source & "Teil - 12 b.mp3"))
            Assert.False(File.Exists(source & "Teil - 5 a.mp3"))
        Next
    End Sub

    <Fact>
    Public Sub RenameNumbersTheFilesInListOrder()
        For Each prefix In {"", "t"}
            ' tb.mp3 is written before ta.mp3, but the list is sorted, so ta.mp3 becomes 001.
            Dim source = NewFolder("tb.mp3", "ta.mp3")
            Using f = ShownForm()
                Ctl(f, "TextBox1").Text = source & prefix
                Ctl(f, "Button2").PerformClick()
                Ctl(f, "Button4").PerformClick()
            End Using
            Assert.Equal("ta.mp3", File.ReadAllText(source & "001 Tintentod.mp3"))
            Assert.Equal("tb.mp3", File.ReadAllText(source & "002 Tintentod.mp3"))
            ' Only two files remain, so each rename replaced its original rather than copying it.
            Assert.Equal(2, Directory.GetFiles(source).Length)
        Next
    End Sub

End Class
