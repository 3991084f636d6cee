' Lets the user pick a plotter file and passes it to the View control. Each open handler builds an
' OpenFileDialog with its own title and filter and checks that the chosen path exists. It then
' calls View.CaricaFile with that path, followed by View.InterpretaTipo with a format code and
' 0.1. The HP-GL/2 routes pass code 1 and the ISO route passes code 3, so each code stays paired
' with its filter. Exceptions are caught and shown in a critical message box.
Imports AxVECTVISLib
Public Class frmMain

    Private Sub btnOpenHPGL_Click(sender As Object, e As EventArgs) Handles btnOpenHPGL.Click
        Try
            Dim FileDialog As New OpenFileDialog()
            With FileDialog
                .Title = "Apertura file HP-GL/2"
                .FileName = ""
                .Multiselect = False
                .Filter = "HP-GL/2 Files (*.hp,*.hpg,*.hpgl,*.plt)|*.hp;*.hpg;*.hpgl;*.plt|Text Files (*.txt,*.text)|*.txt;*.text"

            End With

            ' Cancelling the dialog, or choosing a path that no longer exists, leaves the view
            ' unchanged.
            If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If System.IO.File.Exists(FileDialog.FileName) Then

                    View.CaricaFile(FileDialog.FileName)
                    ' This runs only after CaricaFile, so the file is loaded before it is
                    ' interpreted with code 1.
                    View.InterpretaTipo(1, 0.1)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub btnOpenISO_Click(sender As Object, e As EventArgs) Handles btnOpenISO.Click
        Try
            Dim FileDialog As New OpenFileDialog()
            With FileDialog
                .Title = "Apertura file ISO"
                .FileName = ""
                .Multiselect = False
                .Filter = "ISO Files (*.iso,*.cut,*.gbr)|*.iso;*.cut;*.gbr|All Files (*.*)|*.*"

            End With

            If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If System.IO.File.Exists(FileDialog.FileName) Then

                    View.CaricaFile(FileDialog.FileName)
                    ' This is the same load-then-interpret order, but with code 3 to match the ISO
                    ' filter.
                    View.InterpretaTipo(3, 0.1)
                End If

            End If
        Catch ex As Exception
            ' The exception's InnerException is passed as the message box title argument.
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub


    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    Private Sub LoadInitForm()


    End Sub

    ''' <summary>
    ''' One handler serves both the Exit button and the Esci menu item.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click, EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HPGL2ToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' This follows the same flow as btnOpenHPGL_Click for the split button's main part, so both
    ''' HP-GL/2 entry points pass code 1.
    ''' </summary>
    Private Sub btnOpen_ButtonClick(sender As Object, e As EventArgs) Handles btnOpen.ButtonClick
        Try
            Dim FileDialog As New OpenFileDialog()
            With FileDialog
                .Title = "Apertura file HP-GL/2"
                .FileName = ""
                .Multiselect = False
                .Filter = "HP-GL/2 Files (*.hp,*.hpg,*.hpgl,*.plt)|*.hp;*.hpg;*.hpgl;*.plt|Text Files (*.txt,*.text)|*.txt;*.text"

            End With

            If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If System.IO.File.Exists(FileDialog.FileName) Then

                    View.CaricaFile(FileDialog.FileName)
                    View.InterpretaTipo(1, 0.1)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        frmInfo.Show()
    End Sub
End Class
