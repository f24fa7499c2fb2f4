Public Class frmFrameWindow

    'A frame of the frame array
    'Holds an image which is used to fill out the image array of a sprite

    'holds a reference number of its location if its in an array
    Dim intCountNum As Integer
    Public intSubscriptHB As Integer

    Public bmpFrame As Bitmap

    ''' <summary>
    ''' Each back color change counts one step down, so 5 shows as "#4".
    ''' </summary>
    Private Sub frmFrameWindow_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        'when the back color of this form gets changed
        'decrement the frame number
        intCountNum -= 1

        'change the display of the number in the frame
        lblCount.Text = "#" & intCountNum
    End Sub

    Private Sub frmFrameWindow_BackgroundImageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.BackgroundImageChanged
        'when the image of the form background is changed, set the image box to this image
        imgFrame.Image = Me.BackgroundImage
    End Sub

    ''' <summary>
    ''' Text must already hold the frame number, so "4" shows "#4".
    ''' </summary>
    Private Sub frmFrameWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'set the initial image as a default
        imgFrame.Image = bmpDefaultFrame

        'set the frame number
        lblCount.Text = "#" & Me.Text
    End Sub

    ''' <summary>
    ''' Me.Text holds this frame's number, so Text "3" records index 2 in intCurrentKill. It must be
    ''' set before the parent is signalled, because the parent reacts to that signal.
    ''' </summary>
    Private Sub KillMe()
        'kill this particular instance
        'let the parent know about it too
        intCurrentKill = Me.Text - 1
        CallMyParent()
        ' Disposal comes last so the parent is told while this form and its MdiParent link still
        ' exist.
        Me.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'the user wants to get rid of this frame
        KillMe()
    End Sub

    Public Sub CallMyParent()
        'tell the parent that the frame has decremented
        'by toggling the color of the MDI parent, which it listens to
        If Me.MdiParent.BackColor <> Color.Red Then
            Me.MdiParent.BackColor = Color.Red
        Else
            Me.MdiParent.BackColor = Color.Blue
        End If


    End Sub

    ''' <summary>
    ''' Name holds the loaded file's path. On Cancel or a failed load, the frame keeps its old image
    ''' and name.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        'load a new image in this image frame
        Try
            'the title of the dialogue
            OpenFl1.Title = "Load Image"

            'show the dialog prompt and if the user does not hit the cancel then try and load the image
            If OpenFl1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'set this image as the image which has been loaded.
                imgFrame.Image = Image.FromFile(OpenFl1.FileName)

                'Also copy it to the background image

                Me.BackgroundImage = imgFrame.Image

                'save the file name
                Me.Name = OpenFl1.FileName


            End If
        Catch ex As Exception
            'A blanket disaster saver
            'user should not load corrupted data or not in supported
            'picture format
            MsgBox("The file is corrupted or not in the supported file format!", vbOKOnly + MsgBoxStyle.Exclamation, "Rust Engine Read I/O Error")
        End Try

    End Sub

    Private Sub frmFrameWindow_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        'the composer changed the number of this frame,
        'make sure to display it right.


        'change the display of the number in the frame
        lblCount.Text = "#" & Me.Text
    End Sub

    Private Sub imgFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgFrame.Click
        'we will just use button click code, and avoid code duplication.
        btnLoad.PerformClick()
    End Sub
End Class
