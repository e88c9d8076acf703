' Stand-in for the document, TIFF export and viewer of the report engine DataDynamics.ActiveReports
' (DataDynamics.ActiveReports.Document.Document, Export.Tiff.TiffExport, Viewer.Viewer), only as far
' as MT0204 uses them. A document is the list of page images that ActiveReport.Run() draws.
Namespace DataDynamics.ActiveReports.Document

    Public Class Document
        Public ReadOnly Property Pages As New List(Of Bitmap)
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Tiff

    Public Class TiffExport
        Public Property Dither As Boolean

        ''' <summary>Writes all pages as one multi-page black-and-white TIFF, uncompressed (Mono's
        ''' GDI+ cannot add frames to a TIFF). The path may use "\".</summary>
        Public Sub Export(ByVal objDocument As Global.DataDynamics.ActiveReports.Document.Document, ByVal strFile As String)
            Using stmTiff As New FileStream(strFile.Replace("\", "/"), FileMode.Create), wrtTiff As New BinaryWriter(stmTiff)
                wrtTiff.Write(New Byte() {73, 73, 42, 0})   ' "II" 42: little-endian TIFF
                Dim lngNext As Long = stmTiff.Position      ' where the next IFD's offset goes
                wrtTiff.Write(0)
                For Each bmpPage As Bitmap In objDocument.Pages
                    Dim intW As Integer = bmpPage.Width
                    Dim intH As Integer = bmpPage.Height
                    Dim intRow As Integer = (intW + 7) \ 8
                    Dim bytPixel(intW * intH * 4 - 1) As Byte
                    Dim bmdPage As Imaging.BitmapData = bmpPage.LockBits(New Rectangle(0, 0, intW, intH), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
                    Runtime.InteropServices.Marshal.Copy(bmdPage.Scan0, bytPixel, 0, bytPixel.Length)
                    bmpPage.UnlockBits(bmdPage)
                    Dim bytBits(intRow * intH - 1) As Byte
                    For y As Integer = 0 To intH - 1
                        For x As Integer = 0 To intW - 1
                            Dim i As Integer = (y * intW + x) * 4
                            If CInt(bytPixel(i)) + bytPixel(i + 1) + bytPixel(i + 2) < 384 Then
                                bytBits(y * intRow + x \ 8) = bytBits(y * intRow + x \ 8) Or CByte(128 >> (x Mod 8))
                            End If
                        Next
                    Next
                    Dim intData As Integer = CInt(stmTiff.Position)
                    wrtTiff.Write(bytBits)
                    Dim intRes As Integer = CInt(stmTiff.Position)
                    wrtTiff.Write(96) : wrtTiff.Write(1)        ' 96 / 1 dots per inch
                    Dim intIFD As Integer = CInt(stmTiff.Position)
                    stmTiff.Position = lngNext
                    wrtTiff.Write(intIFD)
                    stmTiff.Position = intIFD
                    ' tag, type (3 SHORT, 4 LONG, 5 RATIONAL), value; photometric 0: a set bit is black
                    Dim intTag(,) As Integer = {{256, 4, intW}, {257, 4, intH}, {258, 3, 1}, {259, 3, 1}, {262, 3, 0}, {273, 4, intData},
                                                {277, 3, 1}, {278, 4, intH}, {279, 4, bytBits.Length}, {282, 5, intRes}, {283, 5, intRes}, {296, 3, 2}}
                    wrtTiff.Write(CShort(intTag.GetLength(0)))
                    For i As Integer = 0 To intTag.GetLength(0) - 1
                        wrtTiff.Write(CShort(intTag(i, 0)))
                        wrtTiff.Write(CShort(intTag(i, 1)))
                        wrtTiff.Write(1)
                        If intTag(i, 1) = 3 Then
                            wrtTiff.Write(CShort(intTag(i, 2)))
                            wrtTiff.Write(0S)
                        Else
                            wrtTiff.Write(intTag(i, 2))
                        End If
                    Next
                    lngNext = stmTiff.Position
                    wrtTiff.Write(0)
                Next
            End Using
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Viewer

    ''' <summary>Shows the document's pages one under the other in a scrolling panel.</summary>
    Public Class Viewer
        Inherits Panel
        Private mobjDocument As Global.DataDynamics.ActiveReports.Document.Document

        Public Sub New()
            AutoScroll = True
            BackColor = Color.Gray
        End Sub

        ''' <summary>The pages are read again whenever the viewer is shown, so the document may be
        ''' set before the report runs.</summary>
        Public Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return mobjDocument
            End Get
            Set(ByVal value As Global.DataDynamics.ActiveReports.Document.Document)
                mobjDocument = value
                subPages_Disp()
            End Set
        End Property

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then subPages_Disp()
        End Sub

        Private Sub subPages_Disp()
            AutoScrollPosition = Point.Empty
            Controls.Clear()
            If mobjDocument Is Nothing Then Exit Sub
            Dim intTop As Integer = 8
            For Each bmpPage As Bitmap In mobjDocument.Pages
                Dim picPage As New PictureBox With {.Image = bmpPage, .SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(8, intTop)}
                Controls.Add(picPage)
                intTop += picPage.Height + 8
            Next
        End Sub
    End Class

End Namespace
