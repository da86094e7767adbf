' Stand-in for the outside report engine's PDF export (DataDynamics.ActiveReports.Export.Pdf),
' which cannot be had here. Each report page is drawn by the page renderer into a 150 dpi image
' and placed on a PDF page of the paper's size with PDFsharp.
Imports System.Drawing.Imaging
Imports System.IO
Imports PdfSharp.Drawing
Imports ARDoc = DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports.Export.Pdf

    Public Class PdfExport
        Implements IDisposable

        Private Const Dpi As Single = 150.0!

        ''' <summary>Writes one PDF page per page of the document to filePath.</summary>
        Public Sub Export(ByVal document As ARDoc.Document, ByVal filePath As String)
            Using pdf As New PdfSharp.Pdf.PdfDocument
                For Each page As ARDoc.Page In document.Pages
                    Dim pdfPage As PdfSharp.Pdf.PdfPage = pdf.AddPage()
                    pdfPage.Width = XUnit.FromInch(page.Width)
                    pdfPage.Height = XUnit.FromInch(page.Height)
                    Using bmp As Bitmap = ARDoc.PageRenderer.ToBitmap(page, Dpi), ms As New MemoryStream
                        bmp.Save(ms, ImageFormat.Png)
                        ms.Position = 0
                        Using g As XGraphics = XGraphics.FromPdfPage(pdfPage), img As XImage = XImage.FromStream(ms)
                            g.DrawImage(img, 0, 0, pdfPage.Width.Point, pdfPage.Height.Point)
                        End Using
                    End Using
                Next
                pdf.Save(filePath)
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
