' Shows a live webcam preview with red boxes around detected faces, lets the user freeze a frame,
' removes its background and passes it to Form1's picture box. Video_NewFrame receives camera
' frames, stores the newest one in frameToDetect and paints the preview. A background thread in
' DetectionLoop keeps copying that frame, runs the Haar detector and publishes rectangles in
' lastDetectedFaces, which later frames draw. facesLock guards both shared fields, and etatCamera
' decides what the single button does.
Imports Accord.Video.DirectShow
Imports Accord.Vision.Detection
Imports Accord.Vision.Detection.Cascades
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class FrmWebcam
    Private videoDevices As FilterInfoCollection

    Private videoSource As VideoCaptureDevice

    ''' <summary>
    ''' Holds Arret, EnCours or Capture. Video_NewFrame only handles frames in EnCours, so in
    ''' Capture the preview stays frozen on the captured photo.
    ''' </summary>
    Private etatCamera As String = "Arret"

    Private bgColor As Color = Color.White
    ''' <summary>
    ''' Each of R, G and B must lie within this distance of bgColor for RemoveBackgroundAdvancedFast
    ''' to make a pixel transparent.
    ''' </summary>
    Private bgTolerance As Integer = 30  ' tolérance couleur (0-255)

    ' --- Détection visage ---
    Private faceDetector As New HaarObjectDetector(New FaceHaarCascade()) With {
        .SearchMode = ObjectDetectorSearchMode.Average,
        .ScalingFactor = 1.5F,
        .ScalingMode = ObjectDetectorScalingMode.GreaterToSmaller,
        .UseParallelProcessing = True,
        .Suppression = 3
    }

    ''' <summary>
    ''' Guards frameToDetect and lastDetectedFaces, which the frame callback, the detection thread
    ''' and CapturePhoto all use.
    ''' </summary>
    Private facesLock As New Object()
    Private lastDetectedFaces As Rectangle() = {}
    ''' <summary>
    ''' Newest camera frame, owned by this form. Each new frame disposes the previous one under the
    ''' lock, so readers must clone it inside the lock and never keep the reference.
    ''' </summary>
    Private frameToDetect As Bitmap = Nothing
    Private detectionThread As Thread
    Private detectionRunning As Boolean = False
    ''' <summary>
    ''' DetectionLoop checks this between passes. StartCamera clears it, and StopCamera sets it
    ''' before joining the thread.
    ''' </summary>
    Private detectionStopRequested As Boolean = False


    Private Sub FrmWebcam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)
            If videoDevices.Count = 0 Then
                MessageBox.Show("Aucune webcam détectée !")
                Me.Close()
            Else
                StartCamera()
            End If

            photo.SizeMode = PictureBoxSizeMode.Normal
            photo.BackColor = Color.Transparent
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    ' ========================= CAMÉRA =========================

    Private Sub StartCamera()
        Try
            If videoDevices.Count = 0 Then Exit Sub

            ' A source that is already running is reused, so resuming from Capture only switches
            ' etatCamera back to EnCours while the stream continues.
            If videoSource Is Nothing OrElse Not videoSource.IsRunning Then
                ' Uses the last device in the enumerated list.
                videoSource = New VideoCaptureDevice(videoDevices(videoDevices.Count - 1).MonikerString)
                AddHandler videoSource.NewFrame, AddressOf Video_NewFrame
                videoSource.Start()
            End If
            etatCamera = "EnCours"
            btnWebcam.Image = My.Resources.capture

            ' Start detection thread if not already running
            detectionStopRequested = False
            ' Only one detection thread runs at a time. IsBackground lets the process exit even
            ' while the loop is sleeping.
            If detectionThread Is Nothing OrElse Not detectionThread.IsAlive Then
                detectionThread = New Thread(AddressOf DetectionLoop)
                detectionThread.IsBackground = True
                detectionThread.Start()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    Private Sub StopCamera()
        Try
            If videoSource IsNot Nothing AndAlso videoSource.IsRunning Then
                ' The camera is stopped and awaited first, so no new frames are stored while the
                ' detection thread shuts down.
                videoSource.SignalToStop()
                videoSource.WaitForStop()
            End If

            ' Stop detection thread cleanly
            detectionStopRequested = True
            If detectionThread IsNot Nothing AndAlso detectionThread.IsAlive Then
                ' Join returns once DetectionLoop sees the flag, after at most the current
                ' detection pass plus its 50 ms sleep.
                detectionThread.Join()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    ' ========================= CAPTURE / ENVOI =========================

    Private Sub CapturePhoto()
        Try
            Dim capturedFrame As Bitmap = Nothing

            SyncLock facesLock
                If frameToDetect IsNot Nothing Then
                    ' Cloned under the lock because Video_NewFrame may dispose frameToDetect at
                    ' any moment.
                    capturedFrame = CType(frameToDetect.Clone(), Bitmap)
                End If
            End SyncLock

            If capturedFrame Is Nothing Then Return

            ' Redimensionner pour remplir la PictureBox en 500x500
            Dim bmp As Bitmap = ResizeAndCrop(capturedFrame, photo.Width, photo.Height)
            capturedFrame.Dispose()

            ' Suppression du fond basée sur bgColor et bgTolerance
            bmp = RemoveBackgroundAdvancedFast(bmp, bgColor, bgTolerance)

            ' The preview's old image is disposed before the photo replaces it. Form1 gets its own
            ' clone, so disposing one picture box's image leaves the other valid.
            photo.Image?.Dispose()
            photo.Image = bmp

            If Form1 IsNot Nothing Then
                Form1.photo.Image?.Dispose()
                Form1.photo.Image = CType(bmp.Clone(), Bitmap)
            End If

            ' Entering Capture makes Video_NewFrame ignore later frames, which keeps this photo on
            ' screen until the button is pressed again.
            etatCamera = "Capture"
            btnWebcam.Image = My.Resources.add_photo1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new 32bpp ARGB bitmap in which pixels close to bgColor are fully transparent and
    ''' all others are copied unchanged, then disposes img. With white and tolerance 30, a pixel at
    ''' R=230 G=240 B=250 differs by 25, 15 and 5 and is cleared; one at R=220 differs by 35 and is
    ''' kept.
    ''' </summary>
    Private Function RemoveBackgroundAdvancedFast(img As Bitmap, bgColor As Color, tolerance As Integer) As Bitmap
        Dim result As New Bitmap(img.Width, img.Height, PixelFormat.Format32bppArgb)

        Dim rect As New Rectangle(0, 0, img.Width, img.Height)
        Dim srcData As BitmapData = img.LockBits(rect, ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Dim dstData As BitmapData = result.LockBits(rect, ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)

        Dim byteCount As Integer = Math.Abs(srcData.Stride) * img.Height
        Dim srcBuffer(byteCount - 1) As Byte
        Dim dstBuffer(byteCount - 1) As Byte

        Marshal.Copy(srcData.Scan0, srcBuffer, 0, byteCount)

        ' Both bitmaps are locked as 32bpp ARGB, so each pixel is four bytes in B, G, R, A order,
        ' and stepping by 4 visits every pixel.
        For i As Integer = 0 To srcBuffer.Length - 1 Step 4
            Dim b As Integer = srcBuffer(i)
            Dim g As Integer = srcBuffer(i + 1)
            Dim r As Integer = srcBuffer(i + 2)
            Dim a As Integer = srcBuffer(i + 3)

            If Math.Abs(r - bgColor.R) <= tolerance AndAlso
           Math.Abs(g - bgColor.G) <= tolerance AndAlso
           Math.Abs(b - bgColor.B) <= tolerance Then
                dstBuffer(i) = 0
                dstBuffer(i + 1) = 0
                dstBuffer(i + 2) = 0
                dstBuffer(i + 3) = 0
            Else
                dstBuffer(i) = CByte(b)
                dstBuffer(i + 1) = CByte(g)
                dstBuffer(i + 2) = CByte(r)
                dstBuffer(i + 3) = CByte(a)
            End If
        Next

        Marshal.Copy(dstBuffer, 0, dstData.Scan0, byteCount)

        img.UnlockBits(srcData)
        result.UnlockBits(dstData)

        img.Dispose()

        Return result
    End Function

    Private Sub Video_NewFrame(sender As Object, e As Accord.Video.NewFrameEventArgs)
        Try
            If etatCamera <> "EnCours" Then Return

            ' Copies come from this clone: one kept for detection and capture, one drawn on for
            ' the preview, and frame itself, disposed at the end.
            Dim frame As Bitmap = CType(e.Frame.Clone(), Bitmap)
            SyncLock facesLock
                If frameToDetect IsNot Nothing Then
                    frameToDetect.Dispose()
                End If
                frameToDetect = CType(frame.Clone(), Bitmap)
            End SyncLock

            Dim bmp As Bitmap = CType(frame.Clone(), Bitmap)

            SyncLock facesLock
                ' The rectangles come from an earlier detection pass, so the boxes trail the live
                ' image by up to one detection cycle.
                For Each face As Rectangle In lastDetectedFaces
                    Using g As Graphics = Graphics.FromImage(bmp)
                        g.DrawRectangle(Pens.Red, face)
                    End Using
                Next
            End SyncLock

            ' When the event arrives off the UI thread, the picture box is updated through
            ' BeginInvoke. bmp is handled inside the delegate because BeginInvoke returns before
            ' the delegate runs.
            If photo.InvokeRequired Then
                photo.BeginInvoke(Sub()
                                 photo.Image?.Dispose()
                                 photo.Image = ResizeAndCrop(bmp, photo.Width, photo.Height)
                                 bmp.Dispose()
                             End Sub)
            Else
                photo.Image?.Dispose()
                photo.Image = ResizeAndCrop(bmp, photo.Width, photo.Height)
                bmp.Dispose() ' Ne PAS disposer photo.Image ici, seulement le bitmap temporaire
            End If

            frame.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the background thread until detectionStopRequested is set. It detects faces on a
    ''' half-size copy of the newest frame roughly every 50 ms plus detection time, then doubles the
    ''' coordinates: a face found at (100, 60, 80, 80) is stored as (200, 120, 160, 160). Before the
    ''' first frame arrives it only sleeps.
    ''' </summary>
    Private Sub DetectionLoop()
        Try

            detectionRunning = True

            While Not detectionStopRequested
                Dim frameCopy As Bitmap = Nothing

                SyncLock facesLock
                    If frameToDetect IsNot Nothing Then
                        frameCopy = CType(frameToDetect.Clone(), Bitmap)
                    End If
                End SyncLock

                If frameCopy IsNot Nothing Then
                    Dim resized As Bitmap = New Bitmap(frameCopy, frameCopy.Width \ 2, frameCopy.Height \ 2)
                    Dim detectedFaces As Rectangle() = faceDetector.ProcessFrame(resized)
                    For i As Integer = 0 To detectedFaces.Length - 1
                        detectedFaces(i) = New Rectangle(detectedFaces(i).X * 2, detectedFaces(i).Y * 2, detectedFaces(i).Width * 2, detectedFaces(i).Height * 2)
                    Next
                    SyncLock facesLock
                        ' The array is replaced whole, never changed in place, so the drawing loop
                        ' holding the same lock always sees a complete set.
                        lastDetectedFaces = detectedFaces
                    End SyncLock

                    resized.Dispose()
                    frameCopy.Dispose()
                End If

                Thread.Sleep(50)
            End While

            detectionRunning = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Scales img to cover the target while keeping its aspect ratio, centres it, lets the overflow
    ''' fall outside the canvas, then disposes img. For 640x480 into 500x500, scale is max(0.78,
    ''' 1.04) = 1.04, giving 667x500 drawn at offsetX = -167 \ 2 = -83, so about 83 pixels are cut
    ''' from each side.
    ''' </summary>
    Private Function ResizeAndCrop(img As Bitmap, targetWidth As Integer, targetHeight As Integer) As Bitmap
        Dim ratioX = targetWidth / img.Width
        Dim ratioY = targetHeight / img.Height
        Dim scale = Math.Max(ratioX, ratioY)

        Dim newWidth = CInt(img.Width * scale)
        Dim newHeight = CInt(img.Height * scale)

        Dim cropped As New Bitmap(targetWidth, targetHeight)
        Using g = Graphics.FromImage(cropped)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            Dim offsetX = (targetWidth - newWidth) \ 2
            Dim offsetY = (targetHeight - newHeight) \ 2
            g.DrawImage(img, offsetX, offsetY, newWidth, newHeight)
        End Using

        img.Dispose()
        Return cropped
    End Function

    Private Sub btnWebcam_Click(sender As Object, e As EventArgs) Handles btnWebcam.Click
        Try
            ' From Arret or Capture the button starts or resumes the live preview; from EnCours it
            ' freezes and processes a photo.
            Select Case etatCamera
                Case "Arret"
                    StartCamera()
                Case "EnCours"
                    CapturePhoto()
                Case "Capture"
                    StartCamera()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    Private Sub FrmWebcam_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by any route stops the camera and the detection thread. After BtnCloseForm, this
        ' second call only sets the stop flag, because nothing is running any more.
        StopCamera()
    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        StopCamera()
        Me.Close()
    End Sub

End Class
