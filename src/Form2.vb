''' <summary>
''' Builds a 256-entry colormap file from a first and a last RGB colour typed into the form. Load
''' fills in black to white with file number 1, and Button1 interpolates between the two colours and
''' writes C:\data\colorN.dat. Closing the form makes Form1 visible again.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = 0
        TextBox2.Text = 0
        TextBox3.Text = 0
        TextBox4.Text = 255
        TextBox5.Text = 255
        TextBox6.Text = 255
        TextBox7.Text = 1
    End Sub

    ''' <summary>
    ''' Writes 256 entries running evenly from the first colour to the last, each as red, green,
    ''' blue Int16 values, in the layout that Form1's lade reads.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim erste() As Integer = {CInt(TextBox1.Text), CInt(TextBox2.Text), CInt(TextBox3.Text)}
        Dim letzte() As Integer = {CInt(TextBox4.Text), CInt(TextBox5.Text), CInt(TextBox6.Text)}
        ' The file number comes from TextBox7. CInt throws on text that is not numeric, so nothing
        ' is written in that case.
        Dim pfad As String = "C:\data\color" & CInt(TextBox7.Text) & ".dat"
        Dim filestream As IO.FileStream
        Dim binwriter As IO.BinaryWriter
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pfad))
        filestream = New IO.FileStream(pfad, IO.FileMode.Create, IO.FileAccess.Write)
        binwriter = New IO.BinaryWriter(filestream)

        Dim x As Integer, y As Integer
        For x = 0 To 255
            For y = 0 To 2
                ' The / operator gives a Double, and CShort rounds it to the nearest value. For
                ' example, from 10 to 250 at x = 128 the value is 10 + 240 * 128 / 255 = 130.47,
                ' which is stored as 130. The file ends up 256 * 3 * 2 = 1536 bytes long.
                binwriter.Write(CShort(erste(y) + (letzte(y) - erste(y)) * x / 255))
            Next
        Next
        binwriter.Close()
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Button7 on Form1 hides that form, so this handler is the only thing that brings it back.
        Form1.Visible = True
    End Sub
End Class
