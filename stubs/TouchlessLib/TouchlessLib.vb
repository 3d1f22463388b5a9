' Stand-in for the TouchlessLib webcam library: a camera is a device whose driver can't be had
' here. It offers one camera that gives a plain generated picture of the capture size.
Imports System.Collections.Generic
Imports System.Drawing

Namespace TouchlessLib
    Public Class TouchlessMgr
        Implements IDisposable

        Private ReadOnly list As New List(Of Camera) From {New Camera()}

        Public ReadOnly Property Cameras As IList(Of Camera)
            Get
                Return list
            End Get
        End Property

        Public Property CurrentCamera As Camera

        ''' <summary>The generated camera holds nothing to release; the manager is used again after it.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Camera
        Public Property CaptureWidth As Integer = 320
        Public Property CaptureHeight As Integer = 240
        Public Property RotateFlip As RotateFlipType = RotateFlipType.RotateNoneFlipNone

        Public Function GetCurrentImage() As Bitmap
            Dim picture As New Bitmap(CaptureWidth, CaptureHeight)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(Color.Gray)
                g.FillEllipse(Brushes.LightGray, CaptureWidth \ 4, CaptureHeight \ 8, CaptureWidth \ 2, CaptureHeight * 3 \ 4)
                g.DrawString(DateTime.Now.ToString("HH:mm:ss.fff"), SystemFonts.DefaultFont, Brushes.Black, 4, 4)
            End Using
            picture.RotateFlip(RotateFlip)
            Return picture
        End Function

        Public Overrides Function ToString() As String
            Return "Stand-in camera"
        End Function
    End Class
End Namespace
