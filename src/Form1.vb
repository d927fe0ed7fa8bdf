''' <summary>
''' Lets the user restyle this form from its menu with a background colour, a background picture
''' loaded from a file, and the picture's layout, or remove the picture. Every handler works only on
''' the form's own BackColor, BackgroundImage or BackgroundImageLayout, so those properties are the
''' only shared state. The form owns the picture, and both loading and clearing dispose the old one
''' first. Layout and picture are independent, so a layout chosen before any picture is loaded
''' applies to the picture loaded later. Two other menu items end the program or show an about box.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' The End statement stops the process at once, so form closing events are not raised.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub ChangeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeColorToolStripMenuItem.Click
        ' Only OK applies the chosen colour, and cancelling keeps the current one.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Me.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Passing Me as owner keeps the about box modal over this form until it closes.
        ABOUT.ShowDialog(Me)
    End Sub

    Private Sub SetImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChooseImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseImageToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Image.FromFile keeps the file locked while the image is in use, so the picture it
            ' replaces is disposed. A file that is not a readable image throws OutOfMemoryException,
            ' is reported and leaves the current picture. False means any colour management
            ' embedded in the file is not applied.
            Try
                Dim Picture As Image = Image.FromFile(OpenFileDialog1.FileName, False)
                If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
                Me.BackgroundImage = Picture
            Catch ex As OutOfMemoryException
                MessageBox.Show(Me, "This file cannot be shown as a picture:" & vbCrLf & OpenFileDialog1.FileName, "Choose Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub

    Private Sub StretchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StretchToolStripMenuItem.Click
        ' Each layout item only sets the mode, which applies to whatever picture is shown now or
        ' later.
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub TileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileToolStripMenuItem.Click
        Me.BackgroundImageLayout = ImageLayout.Tile

    End Sub

    Private Sub ZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomToolStripMenuItem.Click
        Me.BackgroundImageLayout = ImageLayout.Zoom

    End Sub

    Private Sub CenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterToolStripMenuItem.Click
        Me.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub NoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoneToolStripMenuItem.Click
        Me.BackgroundImageLayout = ImageLayout.None
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        ' Frees the current picture so its file is no longer held open, and with no picture only
        ' the assignment runs.
        If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
        Me.BackgroundImage = Nothing
    End Sub

End Class
