Public Class Form1
    Public pathtobas As String
    Public pathtoimgtool As String
    Public pathtoemu As String
    Public pathtodsk As String
    Public usetempdsk As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Apply settings and write it on each text box
        pathtobas = My.Settings.PathToBas
        pathtoemu = My.Settings.PathToEmu
        pathtoimgtool = My.Settings.PathToImgtool
        pathtodsk = My.Settings.PathToDsk
        usetempdsk = My.Settings.tempdsk

        Txt_Box_Bas.Text = pathtobas
        Txt_Box_Imgtool.Text = pathtoimgtool
        Txt_Box_Emu.Text = pathtoemu
        Txt_Box_Dsk.Text = pathtodsk
        If usetempdsk = True Then
            Chk_Box_TempDsk.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Copies the BASIC file to TEMP, puts it into the disk image with imgtool, then starts MAME
    ''' with that disk in the first drive.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Take the paths as the boxes show them, typed or browsed
        pathtobas = Txt_Box_Bas.Text
        pathtoimgtool = Txt_Box_Imgtool.Text
        pathtoemu = Txt_Box_Emu.Text
        pathtodsk = Txt_Box_Dsk.Text
        'First create a temporary filename for the source file
        Dim tmpfilepath As String = Environment.GetEnvironmentVariable("TEMP") + IO.Path.DirectorySeparatorChar
        Dim tmpfilename As String
        'Just for sure, delete the temporary file if exists
        If Chk_Box_TempFileName.Checked = True Then
            tmpfilename = "temporal.bas"
        Else
            ' This keeps the text after the last directory separator. For "C:\src\game.bas", InStrRev gives
            ' 7, so Mid starts at 8 with length 9; Mid stops at the string's end and returns
            ' "game.bas". With no separator it starts at 1 and returns the whole path.
            tmpfilename = Mid(pathtobas, InStrRev(pathtobas, IO.Path.DirectorySeparatorChar) + 1, Len(pathtobas) - InStrRev(pathtobas, IO.Path.DirectorySeparatorChar) + 1)
        End If
        If My.Computer.FileSystem.FileExists(tmpfilepath + tmpfilename) Then
            My.Computer.FileSystem.DeleteFile(tmpfilepath + tmpfilename)
        End If
        'Next, copy the source file into the temporal folder
        FileCopy(pathtobas, tmpfilepath + tmpfilename)
        While My.Computer.FileSystem.FileExists(tmpfilepath + tmpfilename) <> True
            'wait
        End While
        'Once moved the source file, call to imgtool to save it into the .dsk file

        If ((pathtodsk = "") Or (Chk_Box_TempDsk.Checked = True)) Then
            ' This overwrites the field for this run only; the DSK box, which is what gets saved on
            ' close, keeps the user's image.
            pathtodsk = tmpfilepath + "temporal.dsk"
        End If
        'Create the .dsk if it doesnt exists
        If My.Computer.FileSystem.FileExists(pathtodsk) <> True Then
            ' Shell waits for the tool to end, so an image still missing below means it failed.
            Shell("""" + pathtoimgtool + """ create coco_jvc_rsdos """ + pathtodsk + """", vbMinimizedFocus, True)
        End If
        'Stop if the image could not be created
        If My.Computer.FileSystem.FileExists(pathtodsk) <> True Then
            MsgBox("The disk image could not be created: " + pathtodsk)
            Exit Sub
        End If

        'Now, call imgtool to put the ascii file into the .dsk
        Dim cmd1 As String
        ' The first quoted file is the copy in TEMP; the second is the name it gets inside the
        ' disk image, so both must be the same tmpfilename.
        cmd1 = """" + pathtoimgtool + """ put coco_jvc_rsdos """ + pathtodsk + """ """ + tmpfilepath + tmpfilename + """ """ + tmpfilename + """ --ftype=basic --ascii=ascii"
        Shell(cmd1, vbMinimizedFocus, True)

        'Load and run MAME with the built disk image
        ChDir(Mid(pathtoemu, 1, InStrRev(pathtoemu, IO.Path.DirectorySeparatorChar)))
        Dim cmd2 As String
        cmd2 = """" + pathtoemu + """ coco3 -skip_gameinfo -window -keepaspect -flop1 """ + pathtodsk + """"
        Shell(cmd2, vbNormalFocus)

    End Sub


    Private Sub Btn_Bas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Bas.Click
        'Find .bas text files
        OpenFileDialog1.DefaultExt = "*.bas"
        OpenFileDialog1.FileName = "*.bas"
        OpenFileDialog1.Filter = "BASIC files|*.bas|All files|*.*"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        'Look for an already existing location and set it as default on to BAS file
        pathtobas = OpenFileDialog1.FileName
        Txt_Box_Bas.Text = pathtobas
    End Sub

    Private Sub Btn_Imgtool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imgtool.Click
        'Find imgtool.exe in the computer, normally located at mame files
        OpenFileDialog1.DefaultExt = "*.exe"
        OpenFileDialog1.FileName = "imgtool.exe"
        OpenFileDialog1.Filter = "Image Tool |imgtool.exe|All Programs|*.exe"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        'Look for an already existing location and set it as default on to MAME location path
        pathtoimgtool = OpenFileDialog1.FileName
        Txt_Box_Imgtool.Text = pathtoimgtool
    End Sub

    Private Sub Btn_Mess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Mess.Click
        'Find mame64.exe in the computer, normally located in a route with "mame" on its name
        OpenFileDialog1.DefaultExt = "*.exe"
        OpenFileDialog1.FileName = "mame64.exe"
        OpenFileDialog1.Filter = "MAME emulator|mame64.exe|MAME emulator|mame.exe|All Programs|*.exe"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        'Look for an already existing location and set it as default on to MAME location path
        pathtoemu = OpenFileDialog1.FileName
        Txt_Box_Emu.Text = pathtoemu
    End Sub

    Private Sub Btn_Dsk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Dsk.Click

        OpenFileDialog1.DefaultExt = "*.dsk"
        OpenFileDialog1.FileName = "*.dsk"
        OpenFileDialog1.Filter = "Disk Images|*.dsk|All files|*.*"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        'look for an already existing dsk on the route
        pathtodsk = OpenFileDialog1.FileName
        Txt_Box_Dsk.Text = pathtodsk
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'Write the settings file automatically
        My.Settings.PathToBas = Txt_Box_Bas.Text
        My.Settings.PathToImgtool = Txt_Box_Imgtool.Text
        My.Settings.PathToEmu = Txt_Box_Emu.Text
        My.Settings.PathToDsk = Txt_Box_Dsk.Text
        ' The boxes and the checkbox are saved as the user left them, not the fields.
        My.Settings.tempdsk = Chk_Box_TempDsk.Checked
        My.Settings.Save()

    End Sub

End Class
