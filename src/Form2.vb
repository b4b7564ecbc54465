''' <summary>
''' Restores a form's look and position from My.Settings and writes the user's changes back there.
''' On load, the stored font and text color go to all five text boxes, while the stored background
''' color goes only to TextBox1 and a separate stored color goes to the menu strip. Each menu choice
''' opens a dialog and, on OK, saves the choice but applies it only to TextBox1; the other boxes
''' pick it up on the next load.
''' </summary>
Public Class Form2
    Dim DisplayOption As Boolean = True
    ''' <summary>
    ''' These dialogs last as long as the form, so reopening one starts from the last choice made in
    ''' this session, not from the stored setting.
    ''' </summary>
    Dim Font2 As New FontDialog
    Dim Fcolor3 As New ColorDialog
    Dim Fcolor4 As New ColorDialog

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = My.Settings.Location2
        Me.TextBox1.Font = My.Settings.Font2
        Me.TextBox1.ForeColor = My.Settings.Fcolor3
        Me.TextBox1.BackColor = My.Settings.Fcolor4
        Me.TextBox2.Font = My.Settings.Font2
        Me.TextBox2.ForeColor = My.Settings.Fcolor3
        Me.TextBox3.Font = My.Settings.Font2
        Me.TextBox3.ForeColor = My.Settings.Fcolor3
        Me.TextBox4.Font = My.Settings.Font2
        Me.TextBox4.ForeColor = My.Settings.Fcolor3
        Me.TextBox5.Font = My.Settings.Font2
        Me.TextBox5.ForeColor = My.Settings.Fcolor3
        Me.MenuStrip1.BackColor = My.Settings.Rcolor1
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Location2 = Me.Location
    End Sub

    Private Sub FontFaceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontFaceToolStripMenuItem1.Click
        ' On Cancel, neither the setting nor the text box changes.
        If Font2.ShowDialog() = DialogResult.OK Then
            My.Settings.Font2 = Font2.Font
            Me.TextBox1.Font = Font2.Font
        End If
    End Sub

    Private Sub FontColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontColorToolStripMenuItem.Click
        If Fcolor3.ShowDialog() = DialogResult.OK Then
            My.Settings.Fcolor3 = Fcolor3.Color
            Me.TextBox1.ForeColor = Fcolor3.Color
        End If
    End Sub

    Private Sub BackgroundToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundToolStripMenuItem1.Click
        If Fcolor4.ShowDialog() = DialogResult.OK Then
            My.Settings.Fcolor4 = Fcolor4.Color
            Me.TextBox1.BackColor = Fcolor4.Color
        End If
    End Sub

    Private Sub OffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffToolStripMenuItem.Click
        ' Only the stored flag changes here; this form does not act on it itself.
        My.Settings.SerialOption = False
    End Sub

    Private Sub OnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnToolStripMenuItem.Click
        My.Settings.SerialOption = True
    End Sub

    Private Sub SaveLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveLocationToolStripMenuItem.Click
        ' Records the current position without waiting for the form to close.
        My.Settings.Location2 = Me.Location
    End Sub
End Class
