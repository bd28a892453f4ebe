' Stand-in for Accord.Video.DirectShow (not served here; there is no camera). The system lists
' one stand-in camera. Its frames are the picture in the file that the environment variable
' RENNEREX_CAMERA_IMAGE names, when set to an existing file, otherwise a drawn 640x480 picture
' with a moving disc and the time.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Accord.Video

Namespace Accord.Video.DirectShow

    Public NotInheritable Class FilterCategory
        ' The DirectShow category of video input devices.
        Public Shared ReadOnly VideoInputDevice As New Guid("860BB310-5D01-11d0-BD3B-00A0C911CE86")

        Private Sub New()
        End Sub
    End Class

    Public Class FilterInfo
        Friend Sub New(name As String, monikerString As String)
            Me.Name = name
            Me.MonikerString = monikerString
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String
    End Class

    Public Class FilterInfoCollection
        Inherits ReadOnlyCollection(Of FilterInfo)

        Public Sub New(category As Guid)
            MyBase.New(New List(Of FilterInfo)())
            If category = FilterCategory.VideoInputDevice Then
                Items.Add(New FilterInfo("Caméra de remplacement", VideoCaptureDevice.StandInMoniker))
            End If
        End Sub
    End Class

    Public Class VideoCaptureDevice
        Friend Const StandInMoniker As String = "@device:stand-in:camera"

        Public Event NewFrame As NewFrameEventHandler

        Private ReadOnly stopRequested As New ManualResetEvent(False)
        Private worker As Thread

        ' Every moniker opens the one stand-in camera.
        Public Sub New(deviceMoniker As String)
        End Sub

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return worker IsNot Nothing AndAlso worker.IsAlive
            End Get
        End Property

        Public Sub Start()
            If IsRunning Then Return
            stopRequested.Reset()
            worker = New Thread(AddressOf Run) With {.IsBackground = True, .Name = "stand-in camera"}
            worker.Start()
        End Sub

        Public Sub SignalToStop()
            stopRequested.Set()
        End Sub

        ''' <summary>
        ''' Waits for the frame thread to end. On a thread with a message loop, messages keep being
        ''' handled meanwhile, so a NewFrame handler that invokes onto that thread can finish.
        ''' </summary>
        Public Sub WaitForStop()
            Dim t As Thread = worker
            If t Is Nothing Then Return
            While Not t.Join(20)
                If TypeOf SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then Application.DoEvents()
            End While
        End Sub

        Public Sub [Stop]()
            SignalToStop()
            WaitForStop()
        End Sub

        Private Sub Run()
            Dim still As Bitmap = LoadStill()
            Try
                Dim n As Integer = 0
                While Not stopRequested.WaitOne(0)
                    ' The frame belongs to the source: it is disposed once the handlers return.
                    Using frame As Bitmap = If(still IsNot Nothing, New Bitmap(still), DrawFrame(n))
                        RaiseEvent NewFrame(Me, New NewFrameEventArgs(frame))
                    End Using
                    n += 1
                    stopRequested.WaitOne(66)
                End While
            Finally
                If still IsNot Nothing Then still.Dispose()
            End Try
        End Sub

        Private Shared Function LoadStill() As Bitmap
            Dim path As String = Environment.GetEnvironmentVariable("RENNEREX_CAMERA_IMAGE")
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return Nothing
            Using stream As New MemoryStream(File.ReadAllBytes(path)), img As Image = Image.FromStream(stream)
                Return New Bitmap(img)
            End Using
        End Function

        Private Shared Function DrawFrame(n As Integer) As Bitmap
            Dim bmp As New Bitmap(640, 480)
            Using g As Graphics = Graphics.FromImage(bmp), font As New Font(FontFamily.GenericSansSerif, 20)
                g.Clear(Color.SteelBlue)
                Dim x As Integer = 40 + (n * 8) Mod 480
                g.FillEllipse(Brushes.Orange, x, 180, 120, 120)
                g.DrawString("Caméra de remplacement", font, Brushes.White, 20, 20)
                g.DrawString(DateTime.Now.ToString("HH:mm:ss.fff"), font, Brushes.White, 20, 420)
            End Using
            Return bmp
        End Function
    End Class

End Namespace
