''' <summary>
''' Collects playground settings in two stages on one form. First, the size buttons step the width
''' and height text boxes by 1000 and show the cell count, which is the product of the two. The Next
''' button then enlarges the form, locks the size group and reveals the location group. The location
''' buttons step X and Y by 10, clamped between the negative of how far the playground exceeds the
''' primary screen's working area and -40. Pressing Start then hands over to
''' AdjServ.InitializeWorldSettings.
''' </summary>
Public Class frmMain

   Public booDispose As Boolean = True

   Dim AdjServ As New AdjustServices

   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      ' The text is converted to a number implicitly, so non-numeric text makes this throw;
      ' starting from 7000, repeated clicks give 6000, then 5000, where the check stops further
      ' decreases.
      If txtWidth.Text > 5000 Then
         txtWidth.Text -= 1000
         txtStats.Text = "Playground Cells = " & txtWidth.Text * txtHeight.Text
      End If
   End Sub
   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      ' Mirrors the decrease: 8000 becomes 9000, after which the check blocks any more growth.
      If txtWidth.Text < 9000 Then
         txtWidth.Text += 1000
         txtStats.Text = "Playground Cells = " & txtWidth.Text * txtHeight.Text
      End If
   End Sub
   Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
      If txtHeight.Text > 5000 Then
         txtHeight.Text -= 1000
         txtStats.Text = "Playground Cells = " & txtWidth.Text * txtHeight.Text
      End If
   End Sub
   Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
      If txtHeight.Text < 9000 Then
         txtHeight.Text += 1000
         txtStats.Text = "Playground Cells = " & txtWidth.Text * txtHeight.Text
      End If
   End Sub
   Private Sub tbbGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbGo.Click
      ' The same button serves both stages, and its caption tells which stage is current.
      If tbbGo.Text = "Next" Then
         Me.Height = 243
         tbbGo.Top = 169
         grpSize.Enabled = False
         tbbGo.Text = "Start"
         grpLoc.Visible = True
         ' Places the cursor at an offset of 100, 200 from the form's top-left corner.
         System.Windows.Forms.Cursor.Position = Me.Location
         System.Windows.Forms.Cursor.Position = System.Windows.Forms.Cursor.Position + New System.Drawing.Size(100, 200)
      Else
         txtStats.Text = "Playground Cells = " & txtWidth.Text * txtHeight.Text
         AdjServ.InitializeWorldSettings()
      End If
   End Sub
   Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      Me.Height = 167
      tbbGo.Top = 90
      System.Windows.Forms.Cursor.Position = Me.Location
      System.Windows.Forms.Cursor.Position = System.Windows.Forms.Cursor.Position + New System.Drawing.Size(100, 120)
   End Sub

   Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
      txtX.Text -= 10
      'Limit the start point - seting the size and WorkingArea getting:
      If txtX.Text < -(txtWidth.Text - Screen.PrimaryScreen.WorkingArea.Width) Then
         ' With a width of 6000 on a 1920-wide working area, the lower limit is -(6000 - 1920) =
         ' -4080.
         txtX.Text = -(txtWidth.Text - Screen.PrimaryScreen.WorkingArea.Width)
      End If
      txtStats.Text = "Location: X: " & txtX.Text & " Y: " & txtY.Text
   End Sub

   Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
      txtX.Text += 10
      ' -40 is the upper limit, so X stays in a range such as -4080 to -40.
      If txtX.Text > -40 Then
         txtX.Text = -40
      End If
      txtStats.Text = "Location: X: " & txtX.Text & " Y: " & txtY.Text
   End Sub

   Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
      txtY.Text -= 10
      If txtY.Text < -(txtHeight.Text - Screen.PrimaryScreen.WorkingArea.Height) Then
         txtY.Text = -(txtHeight.Text - Screen.PrimaryScreen.WorkingArea.Height)
      End If
      txtStats.Text = "Location: X: " & txtX.Text & " Y: " & txtY.Text
   End Sub

   Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
      txtY.Text += 10
      If txtY.Text > -40 Then
         txtY.Text = -40
      End If
      txtStats.Text = "Location: X: " & txtX.Text & " Y: " & txtY.Text
   End Sub
End Class
