' Converts images between URLs, files, Bitmap objects and base64 text of PNG bytes, and stretches
' them to a fixed size. Downloaded images go through ResizeMyImage at 128 by 128 before reaching a
' PictureBox or ImageToString, and StringToImage turns ImageToString's text back into a Bitmap.
' Every routine except ResizeMyImage logs its errors and returns False, an empty string or Nothing
' instead of throwing.
Imports System
Imports System.IO
Imports System.IO.Directory
Imports System.Data.SqlClient
Imports System.Net
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Module modImageHandling
    Private msModuleName As String = "modImageHandling"


    Public Function PictureBoxFromURL(ByVal sURL As String, ByRef MyPictureBox As PictureBox) As Boolean
        PictureBoxFromURL = False
        Try
            ' Downloads the resource with the specified URI to a byte array.
            Using client As New WebClient()
                ' The source bitmap is disposed when this Using ends, but the picture box keeps
                ' the separate bitmap returned by ResizeMyImage, so the image still displays.
                Using bImage As Bitmap = Bitmap.FromStream(New MemoryStream(client.DownloadData(sURL)))
                    MyPictureBox.Image = ResizeMyImage(bImage, 128, 128)
                End Using
            End Using
            PictureBoxFromURL = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PictureBoxFromURL", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' On failure sTargetString keeps the value it had before the call.
    ''' </summary>
    Public Function ImageFromURLToString(ByVal sURL As String, ByRef sTargetString As String) As Boolean
        ImageFromURLToString = False
        Try
            ' Downloads the resource with the specified URI to a byte array.

            Using client As New WebClient()
                Using bImage As Bitmap = Bitmap.FromStream(New MemoryStream(client.DownloadData(sURL)))
                    ' The resized copy is needed only until it is encoded, so it is disposed right
                    ' after.
                    Using bResized As Bitmap = ResizeMyImage(bImage, 128, 128)
                        sTargetString = ImageToString(bResized)
                    End Using
                End Using
            End Using

            ImageFromURLToString = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ImageFromURLToString", ex.Message, Erl())
        End Try
    End Function


    Public Function ImageFromFileToString(ByVal sImagePath As String) As String
        Try
            Dim sConverted As String
            Dim ims As New MemoryStream()
            ' The file stays open only while the Bitmap exists. Re-encoding as PNG means a file in
            ' any format Bitmap can load comes back as PNG data.
            Using bmp As New Bitmap(sImagePath)
                bmp.Save(ims, ImageFormat.Png)
            End Using

            sConverted = Convert.ToBase64String(ims.ToArray())

            ImageFromFileToString = sConverted
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ImageToString", ex.Message, Erl())
            ImageFromFileToString = String.Empty
        End Try
    End Function

    Public Function ImageToString(ByVal bImage As Bitmap) As String
        Try
            Dim sConverted As String
            Dim ims As New MemoryStream()
            ' The image is re-encoded as PNG, whatever format it was loaded from, before its bytes
            ' become base64.
            bImage.Save(ims, ImageFormat.Png)

            sConverted = Convert.ToBase64String(ims.ToArray())

            ImageToString = sConverted
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ImageToString", ex.Message, Erl())
            ImageToString = String.Empty
        End Try
    End Function

    Public Function StringToImage(ByVal sImageData As String) As Bitmap
        Try
            ' Text that is not valid base64 throws FormatException here, and the function returns
            ' Nothing.
            Dim converted As Byte() = Convert.FromBase64String(sImageData)
            ' The stream is left open because a Bitmap built from a stream needs that stream for
            ' as long as the Bitmap is used.
            Dim ims As New MemoryStream(converted)
            Dim bmp As New Bitmap(ims)
            StringToImage = bmp
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StringToImage", ex.Message, Erl())
            StringToImage = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stretches the image to exactly iWidth by iHeight pixels. This routine has no error
    ''' handling, so failures reach the caller.
    ''' </summary>
    Public Function ResizeMyImage(ByRef bImage As Bitmap, Optional ByVal iWidth As Integer = 128, Optional ByVal iHeight As Integer = 128) As Bitmap
        ' The aspect ratio is not kept; for example, a 256 by 128 image comes out 128 by 128,
        ' squeezed to half its width.
        Using bTempImage As New Bitmap(bImage)
            Dim bImageOut As New Bitmap(iWidth, iHeight)
            Using ResizeGraphics As Graphics = Graphics.FromImage(bImageOut)
                ' The destination rectangle is one pixel wider and taller than the output bitmap,
                ' so the scaled image runs past the right and bottom edges by one pixel and is
                ' clipped there.
                ResizeGraphics.DrawImage(bTempImage, 0, 0, bImageOut.Width + 1, bImageOut.Height + 1)
            End Using
            ' The caller owns the returned bitmap and should dispose it. Returning from inside the
            ' Using still disposes bTempImage.
            Return bImageOut
        End Using
    End Function

End Module
