Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.ControlPaint

Public Class HorizontalSeparator

   Private Sub HorizontalSeparator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

      ' ResizeRedraw repaints the whole control on every resize, so the line follows the bottom
      ' edge; double buffering with all painting in WM_PAINT avoids flicker.
      Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)

   End Sub

   Private Sub HorizontalSeparator_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

      Dim myGraphics As Graphics = e.Graphics
      Dim myRectangle As New Rectangle(0, 0, Me.Width, Me.Height)

      ' Drawing only the bottom side of the full client rectangle gives a single etched horizontal
      ' line.
      DrawBorder3D(myGraphics, myRectangle, Border3DStyle.Etched, Border3DSide.Bottom)

   End Sub

End Class
