' Redraws the balcony pictures for whichever tab is selected. Each redraw paints onto a fresh
' white bitmap sized to the picture box, hands that bitmap to the box, and only then releases the
' previous image.
Option Explicit On
Option Strict Off

Imports System.Math
Imports ExcelLibrary.SpreadSheet
Imports System
Imports ExcelLibrary.CompoundDocumentFormat
Imports ExcelLibrary.BinaryFormat
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.forms.dataVisualization

Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

#Region "Disegno"

    ''' <summary>
    ''' Does nothing unless FrmBalcCaAttivo is set. Only tabs 0 and 2 are redrawn; any other tab
    ''' leaves both pictures as they were.
    ''' </summary>
    Public Sub DisegnaBalcone()
        If FrmBalcCaAttivo Then
            If TabControl1.SelectedIndex = 0 Then

                Try

                    Dim NewPicture As New Bitmap(PicDrawPartic.Width, PicDrawPartic.Height)
                    Dim OldPicture As Image = PicDrawPartic.Image
                    Dim GR_Dominio As Graphics = Graphics.FromImage(NewPicture)
                    GR_Dominio.Clear(Color.White)
                    PicDrawPartic.Image = NewPicture

                    ' Splits the box into two horizontal bands: the X section fills the top half
                    ' and the Y section the bottom half, so a 400-pixel-high box gives 200-pixel
                    ' bands starting at 0 and 200.
                    DisegnaSezioneX(PicDrawPartic, 0, 0, PicDrawPartic.Width, 0.5 * PicDrawPartic.Height, GR_Dominio)
                    DisegnaSezioneY(PicDrawPartic, 0, 0.5 * PicDrawPartic.Height, PicDrawPartic.Width, 0.5 * PicDrawPartic.Height, GR_Dominio)

                    PicDrawPartic.BackgroundImage = NewPicture
                    GR_Dominio.Dispose()
                    ' Disposing only after both Image and BackgroundImage point to the new bitmap
                    ' keeps the box from holding a disposed image.
                    If OldPicture IsNot Nothing Then OldPicture.Dispose()
                Catch
                End Try

            End If

            If TabControl1.SelectedIndex = 2 Then
                Try
                    Dim NewPicture As New Bitmap(PicDrawDiagrammi.Width, PicDrawDiagrammi.Height)
                    Dim OldPicture As Image = PicDrawDiagrammi.Image
                    Dim GR_Dominio As Graphics = Graphics.FromImage(NewPicture)
                    GR_Dominio.Clear(Color.White)
                    PicDrawDiagrammi.Image = NewPicture
                    ' The diagrams use the whole box, and "FrmCA" is passed as the last argument.
                    DisegnaDiagrammi(PicDrawDiagrammi, 0, 0, PicDrawDiagrammi.Width, PicDrawDiagrammi.Height, GR_Dominio, "FrmCA")

                    PicDrawDiagrammi.BackgroundImage = NewPicture
                    GR_Dominio.Dispose()
                    If OldPicture IsNot Nothing Then OldPicture.Dispose()
                Catch
                End Try
            End If

        End If
    End Sub


#End Region

End Class
