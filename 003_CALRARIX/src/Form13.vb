' Converts a picture into a text file of one number per pixel and turns such a file back into a
' picture. Loading an image scales it to a 220 by 220 working bitmap and remembers the original
' size. Converting to text writes that size and then one encoded number per pixel, column by
' column. Converting back reads the same layout, paints the pixels and can save a JPEG scaled to
' the stored size. Both conversions run on the UI thread and pump messages once per column, so the
' Stop button and form closing can set flags that the pixel loop checks, while a timer shows
' elapsed time.
Imports System.Threading
Imports System.IO
Imports System.Drawing

Public Class Form13

    Inherits System.Windows.Forms.Form


    Dim ofd As OpenFileDialog
    Dim LstPathfilename As String
    Dim bmp As Bitmap
    Dim bmp2 As Bitmap
    ''' <summary>
    ''' Working 220 by 220 bitmap used by all three operations: loading fills it with the scaled
    ''' picture, convert-to-text reads its pixels, and convert-to-image replaces it and paints into
    ''' it.
    ''' </summary>
    Dim bmp3 As Bitmap
    Dim g As Graphics = Me.CreateGraphics
    Dim pic As New PictureBox
    Dim pi2convert As New PictureBox
    ''' <summary>
    ''' Size of the picture before it was scaled to 220 by 220. It is written as the first two lines
    ''' of a text file and used to scale a decoded picture back when saving.
    ''' </summary>
    Dim DefaultImageWidth As Integer
    Dim DefaultImageHeight As Integer
    ''' <summary>
    ''' Set by FormClosing when the user confirms exit. The pixel loops check it at every pixel and
    ''' end the process.
    ''' </summary>
    Dim clicked As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and cleared by the pixel loops once they have asked the user whether
    ''' to quit.
    ''' </summary>
    Dim stoped As Boolean = False
    Dim startedconvertingtotext As Boolean
    ''' <summary>
    ''' Elapsed-time counters advanced by Timer1 and reset when a conversion ends or is stopped.
    ''' </summary>
    Dim min, sec, hour As Integer
    ''' <summary>
    ''' Holds the encoded pixel lines read from a text file. Its SelectedIndex is moved for each
    ''' pixel to fetch the next value.
    ''' </summary>
    Dim lstcolors As New ListBox With {.Name = "Listbox1"}
    ''' <summary>
    ''' Serves only as a carrier: a pixel's color is assigned to its BackColor and read back before
    ''' encoding.
    ''' </summary>
    Dim ColorPicture As New PictureBox
    Dim retreivecolor As System.Drawing.Color
    Dim inti As Integer
    Dim icount As Integer
    Dim Isresize As Boolean = False
    Dim isbusy As Boolean = False
    Dim Sfd As SaveFileDialog
    Dim ArgbColor As Double
    Dim ArgbColor2 As Double


    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    ''' <summary>
    ''' Treats each tick as one second, carrying into minutes and hours and wrapping hours at 24.
    ''' The label text is what the finish messages report as time taken.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Thread.AllocateDataSlot()
        sec += 1
        If sec = 60 Then
            min += 1
            sec = 0
            If min = 60 Then
                hour += 1
                min = 0
                If hour = 24 Then
                    hour = 0

                End If
            End If
        End If
        Labeltime.Text = (hour) & " hour(s) " & min & " min(s) " & sec & " sec(s)"
    End Sub

    Private Sub LabelPercentage_Click(sender As Object, e As EventArgs) Handles LabelPercentage.Click

    End Sub

    Private Sub Buttonconverttoimage_Click(sender As Object, e As EventArgs) Handles Buttonconverttoimage.Click
        Thread.AllocateDataSlot()
        ' Both exits of this handler, the quit path and the normal end, call EndThreadAffinity to
        ' pair with this call.
        Thread.BeginThreadAffinity()
        ofd = New OpenFileDialog
        ofd.Filter = "Supported File|*.end"
        If ofd.ShowDialog() = DialogResult.OK Then
            If MessageBox.Show("Start Converting?", "Info", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                isbusy = True
                Me.Buttonconverttoimage.Enabled = False
                ' Earlier contents must go, because the pixel with count N is taken from list
                ' index N-1.
                Me.lstcolors.Items.Clear()
                icount = 0
                Me.ButtonLoadImage.Enabled = False
                Me.ButtonStop.Enabled = True
                Me.ButtonConverttotext.Enabled = False
                Me.PictureBox1.AllowDrop = False
                Application.DoEvents()
                PictureBox1.Image = Nothing
                pic = Nothing
                Timer1.Enabled = True
                For Each converted As String In File.ReadAllLines(ofd.FileName)
                    icount += 1
                    ' The first two lines are the header written by convert-to-text, width then
                    ' height. CInt throws if they are not numeric.
                    If icount < 3 Then
                        If icount = 1 Then
                            DefaultImageWidth = CInt(converted)
                        Else
                            DefaultImageHeight = CInt(converted)
                        End If
                        LabelWidth.Text = "Width: " & DefaultImageWidth
                        LabelHeight.Text = "Height: " & DefaultImageHeight
                    Else
                        lstcolors.Items.Add(converted)

                    End If
                    ' Maximum ends up equal to the number of pixel lines, which caps how many
                    ' pixels are painted below.
                    ProgressBar1.Minimum = 0
                    ProgressBar1.Maximum = lstcolors.Items.Count
                Next
                ' Pixels past the number of values in the file keep this new bitmap's initial
                ' value. Values past 48400 are never read.
                bmp3 = New Bitmap(220, 220)

                For ww As Integer = 0 To 219 Step 1
                    Application.DoEvents()
                    For hh As Integer = 0 To 219 Step 1
                        ' Close was already confirmed in FormClosing. Confirming again here
                        ' terminates the process with End.
                        If clicked = True Then
                            If MessageBox.Show("You want to close the program?", "Info", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                                End
                            Else
                                clicked = False
                            End If
                        End If
                        If stoped = True Then
                            If MessageBox.Show("You want to quit?", "Info", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                                Me.Buttonconverttoimage.Enabled = True
                                Me.ButtonStop.Enabled = False
                                Me.ButtonLoadImage.Enabled = True
                                Me.ButtonConverttotext.Enabled = True
                                stoped = False
                                Timer1.Enabled = False
                                ' Assigning Nothing to an Integer sets it to 0, so these lines
                                ' reset the loop and clock counters.
                                ww = Nothing
                                hh = Nothing
                                min = Nothing
                                sec = Nothing
                                hour = Nothing
                                icount = Nothing
                                isbusy = False
                                LabelPercentage.Text = String.Empty
                                Me.ProgressBar1.Value = 0
                                Me.lstcolors.Items.Clear()
                                PictureBox1.Image = Nothing
                                PictureBox1.AllowDrop = True
                                Thread.EndThreadAffinity()
                                Return
                            Else
                                stoped = False
                            End If
                        End If
                        ' Value counts painted pixels. After the increment, Value - 1 is this
                        ' pixel's list index.
                        If ProgressBar1.Value < ProgressBar1.Maximum Then
                            ProgressBar1.Value += 1
                            LabelPercentage.Text = FormatPercent(ProgressBar1.Value / ProgressBar1.Maximum, 0)
                            lstcolors.SelectedIndex = ProgressBar1.Value - 1
                            ' Reverses the encoding in convert-to-text: v*2-1 gives ARGB/220, and
                            ' multiplying by 220 restores the ARGB integer. For opaque white, v =
                            ' 0.4977…, so 0.9954… - 1 = -0.0045…, and times 220 gives -1, which
                            ' FromArgb turns back into opaque white. CInt rounds to the nearest
                            ' integer.
                            ArgbColor2 = ((CDbl(lstcolors.SelectedItem) * 2) - 1) * 220
                            retreivecolor = Color.FromArgb(CInt(ArgbColor2))
                            bmp3.SetPixel(ww, hh, retreivecolor)
                            PictureBox1.Image = bmp3
                        End If

                    Next
                Next
                ' The counters are reset, but Labeltime keeps the last shown time, which the
                ' message below reports.
                Timer1.Enabled = False
                sec = Nothing
                min = Nothing
                ArgbColor = Nothing
                bmp = Nothing
                retreivecolor = Nothing
                hour = 0
                LabelPercentage.Text = String.Empty
                icount = 0
                If MessageBox.Show("Done Converting." & vbCrLf & "Time taken: " & Labeltime.Text & vbCrLf & "Save Image?", "Info", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Sfd = New SaveFileDialog
                    Sfd.Filter = "Image|*.Jpeg"
                    If Sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Scales the 220 by 220 picture to the width and height from the file
                        ' header before saving it as JPEG.
                        bmp2 = New Bitmap(PictureBox1.Image, DefaultImageWidth, DefaultImageHeight)
                        pic = New PictureBox
                        pic.Image = bmp2
                        pic.Image.Save(Sfd.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End If

                End If
                isbusy = False
                PictureBox1.Image = bmp3
                Me.Buttonconverttoimage.Enabled = True
                Me.ButtonStop.Enabled = False
                Me.ProgressBar1.Value = 0
                Me.ButtonLoadImage.Enabled = True
                Me.PictureBox1.AllowDrop = True

                Me.ButtonConverttotext.Enabled = True
                Me.PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
            End If
        End If
        Thread.EndThreadAffinity()
        lstcolors.Items.Clear()
        icount = 0
    End Sub

    ''' <summary>
    ''' Encodes each pixel of the working bitmap as a number and writes it, after a width/height
    ''' header, to a text file. With no picture shown, it opens the load dialog instead.
    ''' </summary>
    Private Sub ButtonConverttotext_Click(sender As System.Object, e As System.EventArgs) Handles ButtonConverttotext.Click
        Thread.AllocateDataSlot()
        If PictureBox1.Image IsNot Nothing Then

            Sfd = New SaveFileDialog
            Sfd.Filter = "Supported Files|*.end"
            If Sfd.ShowDialog = DialogResult.OK Then
                ' Any existing file is deleted because every write below appends.
                If File.Exists(Sfd.FileName) Then
                    File.Delete(Sfd.FileName)
                End If
                isbusy = True
                Me.ProgressBar1.Minimum = 0
                ' 220 × 220 = 48400 pixels, one progress step each.
                Me.ProgressBar1.Maximum = 48400
                Me.Buttonconverttoimage.Enabled = False
                Me.ButtonStop.Enabled = True
                PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                Me.PictureBox1.AllowDrop = False
                Me.ButtonLoadImage.Enabled = False
                Me.ButtonConverttotext.Enabled = False
                Dim colo As Color
                Try
                    ' The header comes first: original width and height, one per line, which
                    ' convert-to-image reads back.
                    File.AppendAllText(Sfd.FileName, DefaultImageWidth & vbCrLf & DefaultImageHeight & vbCrLf)
                Catch ex As IOException
                    MessageBox.Show(ex.Message, "Error")
                    ' Sets the form title to the message text before its first period.
                    Me.Text = ex.Message.Remove(ex.Message.IndexOf("."), ex.Message.Length - ex.Message.IndexOf("."))
                    Me.Buttonconverttoimage.Enabled = True
                    Me.ProgressBar1.Value = 0
                    File.Delete(Sfd.FileName)
                    LabelPercentage.Text = String.Empty
                    Timer1.Enabled = False
                    Me.ButtonLoadImage.Enabled = True
                    Me.PictureBox1.AllowDrop = True
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                    Me.ButtonStop.Enabled = False
                    Me.ButtonConverttotext.Enabled = True
                    Exit Sub
                End Try
                Me.Timer1.Enabled = True
                ' Uses the same column-major order as convert-to-image, so for a 0-based index k,
                ' file line k+3 holds pixel (k \ 220, k Mod 220).
                For wid As Integer = 0 To 219 Step 1
                    Application.DoEvents()
                    For hght As Integer = 0 To 219 Step 1
                        ' Close was confirmed, so the partial file is deleted and the process
                        ' ends.
                        If clicked = True Then
                            File.Delete(Sfd.FileName)
                            End
                        End If
                        If stoped = True Then
                            If MessageBox.Show("You want to quit?", "Info", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                                Me.Buttonconverttoimage.Enabled = True
                                Me.ButtonStop.Enabled = False
                                Me.ButtonLoadImage.Enabled = True
                                Me.ButtonConverttotext.Enabled = True
                                Me.Timer1.Enabled = False
                                File.Delete(Sfd.FileName)
                                stoped = False
                                colo = Nothing
                                Me.ProgressBar1.Value = 0
                                wid = 0
                                hght = 0
                                PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                                Me.PictureBox1.AllowDrop = True
                                Thread.EndThreadAffinity()
                                LabelPercentage.Text = String.Empty
                                Exit Sub
                            Else
                                stoped = False
                            End If
                        End If
                        ' Value starts at 0 and rises by one per pixel, so it reaches exactly
                        ' 48400 on the last pixel.
                        If ProgressBar1.Value <= ProgressBar1.Maximum Then
                            ProgressBar1.Value += 1
                            LabelPercentage.Text = FormatPercent(ProgressBar1.Value / ProgressBar1.Maximum, 0)
                            colo = bmp3.GetPixel(wid, hght)
                            ColorPicture.BackColor = colo
                            ' Encodes as the ARGB integer divided by 220, plus 1, then halved.
                            ' Opaque white has ARGB -1: -1/220 = -0.004545…, plus 1 gives
                            ' 0.995454…, halved gives 0.497727…. ToString uses the current
                            ' culture, as CDbl does when reading it back.
                            ArgbColor = (((ColorPicture.BackColor.ToArgb / 220) + 1) / 2)
                            File.AppendAllText(Sfd.FileName, ArgbColor.ToString & vbCrLf)
                        End If
                    Next
                Next
                Me.Timer1.Enabled = False
                sec = Nothing
                min = Nothing
                icount = 0
                PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                hour = Nothing
                LabelPercentage.Text = String.Empty
                isbusy = False
                MessageBox.Show("Done Converting." & vbCrLf & "Time taken: " & Labeltime.Text, "Info")
                Me.Buttonconverttoimage.Enabled = True
                colo = Nothing
                Me.ButtonLoadImage.Enabled = True
                Me.ButtonStop.Enabled = False
                Me.ButtonConverttotext.Enabled = True
            End If
        Else
            ' No picture yet, so the load dialog opens instead of converting.
            ButtonLoadImage_Click(sender, e)
        End If
        Me.PictureBox1.AllowDrop = True
        icount = 0
        Me.ProgressBar1.Value = 0
        Thread.EndThreadAffinity()
        lstcolors.Items.Clear()
    End Sub

    Private Sub ButtonClose_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()


    End Sub

    ''' <summary>
    ''' Loads a picture, records its original size and keeps two 220 by 220 scaled copies: bmp3 as
    ''' the working bitmap and bmp2 for display.
    ''' </summary>
    Private Sub ButtonLoadImage_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLoadImage.Click
        ofd = New OpenFileDialog
        pic = New PictureBox
        pi2convert = New PictureBox
        With ofd
            .Filter = "Supported Images|*.jpg;*.bmp;*.png;*.wmf;*.gif"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Title = "Browse Images"
            .RestoreDirectory = True
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Image.FromFile keeps the file locked until the image is disposed. The scaled
                ' Bitmap copies below are separate images, so the loaded ones are disposed right
                ' after.
                pic.Image = Image.FromFile(.FileName)
                pi2convert.Image = Image.FromFile(.FileName)
                DefaultImageWidth = pic.Image.Width
                DefaultImageHeight = pic.Image.Height
                bmp3 = New Bitmap(pi2convert.Image, 220, 220)
                bmp2 = New Bitmap(pi2convert.Image, 220, 220)
                pic.Image.Dispose()
                pi2convert.Image.Dispose()
                PictureBox1.Image = bmp2
                bmp = New Bitmap(PictureBox1.Image)
                ' The labels show the scaled 220 size, while the header written on conversion uses
                ' the original size.
                LabelWidth.Text = "Width:" & bmp2.Width.ToString
                LabelHeight.Text = "Height:" & PictureBox1.Image.Height.ToString

            End If
        End With
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub LabelWidth_Click(sender As System.Object, e As System.EventArgs) Handles LabelWidth.Click

    End Sub

    Private Sub LabelHeight_Click(sender As System.Object, e As System.EventArgs) Handles LabelHeight.Click

    End Sub

    Private Sub Labeltime_Click(sender As System.Object, e As System.EventArgs) Handles Labeltime.Click

    End Sub

    Private Sub ButtonStop_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStop.Click
        ' Only sets the flag. A running pixel loop sees it after the next DoEvents and asks
        ' whether to quit.
        stoped = True
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ProgressBar1_Click(sender As System.Object, e As System.EventArgs) Handles ProgressBar1.Click

    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Form13_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.PictureBox1.AllowDrop = True

    End Sub
    ''' <summary>
    ''' Confirming exit sets clicked so that a running pixel loop ends the process. Declining
    ''' cancels the close.
    ''' </summary>
    Private Sub Form13_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If MessageBox.Show("You want to exit?", "ValtaVia", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            clicked = True
        Else
            e.Cancel = True
        End If


    End Sub

End Class
