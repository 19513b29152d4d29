''' <summary>
''' Copies and renames files between a source folder and numbered CD folders. ListBox3 fills
''' TextBox1 with a source path, and ListBox4 fills TextBox2 with a destination as
''' "&lt;root&gt;CD01". Button2 lists the source files in ListBox1 and the destination mp3s in
''' ListBox2. Button1 copies, Button3 zero-pads track numbers, Button4 renumbers the files, and
''' Button5 creates the CD folders, all working from the names in ListBox1. The filename and
''' sourcepath fields are overwritten by each handler, and Button2 turns light pink after a copy or
''' rename until it reloads the lists.
''' </summary>
Public Class Form1

    Dim filename As String

    Dim sourcepath As String

    Private Sub sub_copy()

        sourcepath = TextBox1.Text

        ' Trims TextBox1 back to its last "\", so "E:\Tintenherz\a.mp3" becomes "E:\Tintenherz\";
        ' with no "\" at all the loop ends with an empty path.
        Do Until sourcepath = ""
            If Microsoft.VisualBasic.Right(sourcepath, 1) = "\" Then Exit Do
            sourcepath = Microsoft.VisualBasic.Left(sourcepath, Len(sourcepath) - 1)

        Loop

        ' Copies in ListBox1's sorted order and adds each name to ListBox2 straight away, so the
        ' destination list grows while the copy runs.
        For i = 0 To ListBox1.Items.Count - 1
            filename = ListBox1.Items.Item(i).ToString
            ' TextBox2 holds a folder with no trailing "\", such as "E:\CD01", so one is added
            ' here.
            FileCopy(sourcepath & filename, TextBox2.Text + "\" & filename)
            Beep()
            ListBox2.Items.Add(filename)
            ListBox2.Refresh()
        Next
        Button2.BackColor = Color.LightPink

    End Sub

    Private Sub sub_load_source_dest()

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        ' Expects TextBox1 to end in "\", as the ListBox3 entries do; Dir() without arguments
        ' continues the same search until it returns an empty string.
        filename = Dir(TextBox1.Text + "*.*")
        Do While filename > ""
            ListBox1.Items.Add(filename)
            filename = Dir()

        Loop

        Beep()

        ' Sorting fixes the order that the copy and Button4's numbering both follow.
        ListBox1.Sorted = True

        filename = Dir$(TextBox2.Text + "\" + "*.mp3")
        Do While filename > ""
            ListBox2.Items.Add(filename)
            filename = Dir()

        Loop
        Beep()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sub_load_source_dest()

        Button2.BackColor = Color.LightGray

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        sub_copy()

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox3.Items.Add("C:\")
        ListBox3.Items.Add("D:\")
        ListBox3.Items.Add("E:\")
        ListBox3.Items.Add("F:\musik_mp3\")
        ListBox3.Items.Add("E:\Tintenherz\")


        ListBox4.Items.Add("E:\")


        ListBox3.Items.Add("F:\")
        ListBox3.Items.Add("G:\")

        ListBox4.Items.Add("F:\")
        ListBox4.Items.Add("G:\")

    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        TextBox1.Text = ListBox3.SelectedItem.ToString

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim destinfolder As String

        For i = 0 To 19

            destinfolder = Microsoft.VisualBasic.Left(TextBox2.Text, InStrRev(TextBox2.Text, "\"))

            ' TextBox2 is cut back to its last "\", so "E:\" and "E:\CD01" yield "E:\CD01" to
            ' "E:\CD20". Folders that already exist are skipped.
            If Dir(destinfolder & "CD" & Format(1 + i, "00"), FileAttribute.Directory) = Nothing Then
                ' Builds "CD01" to "CD09" for i below 9 and "CD10" to "CD20" above 8, the same
                ' names that Format produces in the existence check.
                If i < 9 Then MkDir(destinfolder & "CD0" & (1 + i))
                If i > 8 Then MkDir(destinfolder & "CD" & (1 + i))
            End If


        Next

    End Sub



    Private Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.SelectedIndexChanged
        TextBox2.Text = ListBox4.SelectedItem.ToString + "CD01"
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim separator As String
        Dim pattern As String
        Dim newname As String, position As Integer

        sourcepath = Microsoft.VisualBasic.Left(TextBox1.Text, InStrRev(TextBox1.Text, "\"))

        Dim character As String
        pattern = TextBox3.Text


        ' The separator is TextBox3's text before the first "#", e.g. "Track " from "Track #".
        For i = 1 To Len(pattern)
            character = Mid(pattern, i, 1)
            If character = "#" Then Exit For
            separator = separator & Mid(pattern, i, 1)
        Next

        For i = 0 To ListBox1.Items.Count - 1
            filename = ListBox1.Items.Item(i).ToString

            position = InStr(filename, separator)

            ' Only a single digit right after the separator's first occurrence is padded: "Track
            ' 5.mp3" becomes "Track 05.mp3", while "Track 12.mp3" is left as it is.
            If position > 0 And InStr("0123456789", Mid(filename, position + Len(separator), 1)) > 0 And InStr("0123456789", Mid(filename, position + Len(separator) + 1, 1)) = 0 Then
                newname = Microsoft.VisualBasic.Left(filename, position + Len(separator) - 1) + "0" + Mid(filename, position + Len(separator))

                ' ListBox1 still holds the old names until Button2 reloads it.
                Rename(sourcepath & filename, sourcepath & newname)

                Beep()
            End If
        Next

        Button2.BackColor = Color.LightPink
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim newname As String

        sourcepath = Microsoft.VisualBasic.Left(TextBox1.Text, InStrRev(TextBox1.Text, "\"))

        For i = 0 To ListBox1.Items.Count - 1
            filename = ListBox1.Items.Item(i).ToString

            ' Index 0 gives "001 Tintentod.mp3"; Right keeps only three digits, so index 999 gives
            ' "000".
            newname = Microsoft.VisualBasic.Right("000" + CStr(i + 1), 3) + " Tintentod.mp3"
            Rename(sourcepath & filename, sourcepath & newname)
        Next
        Button2.BackColor = Color.LightPink

    End Sub
End Class
