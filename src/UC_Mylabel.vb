' Renders a Label entirely by its own code: each paint draws into an off-screen bitmap, which is
' then copied onto the control in one step. The background and border are flat gray. When Selected
' is set, a gradient fill, a light outline, a maroon bottom line and a white triangle marker are
' added. Setting Selected redraws the control at once.
Imports System.Drawing.Drawing2D

Public Class UC_Mylabel
	Inherits System.Windows.Forms.Label
	Private _selected As Boolean = False
	Public Sub New()
		MyBase.New()
		' UserPaint hands all drawing to OnPaint, and ResizeRedraw repaints after each size change
		' so the centered text and the marker follow the new size.
		SetStyle(ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
		DoubleBuffered = True
	End Sub
	
	Protected Overrides Sub CreateHandle()
		MyBase.CreateHandle()
		' AutoSize is turned off once the handle exists, so the control keeps the size it was
		' given.
		AutoSize = False
	End Sub
	
	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
		' A Bitmap cannot be created with a zero or negative size, so a collapsed control draws
		' nothing.
		If Width <= 0 OrElse Height <= 0 Then Return
		Dim bmp As New Bitmap(Width, Height)
		Dim grphx As Graphics = Graphics.FromImage(bmp)
		grphx.SmoothingMode = SmoothingMode.HighQuality
		grphx.Clear(Color.FromArgb(100, 100, 100))
		Using borderPen As New Pen(Color.FromArgb(100, 100, 100))
			grphx.DrawRectangle(borderPen, New Rectangle(0, 0, Width - 1, Height - 1))
		End Using
		If _selected Then
			Dim rct As New Rectangle(0, 0, Width - 1, Height)
			Dim cb As New ColorBlend()
			cb.Colors = New Color(2) {Color.FromArgb(100, 100, 100), Color.FromArgb(100, 100, 100), Color.FromArgb(100, 100, 100)}
			cb.Positions = New Single(2) {0.0F, 0.5F, 1.0F}
			Dim lgBrush As New LinearGradientBrush(rct, Color.Black, Color.Black, 90F)
			lgBrush.InterpolationColors = cb
			grphx.FillRectangle(lgBrush, rct)
			lgBrush.Dispose()
			Using selPen As New Pen(Color.FromArgb(170, 187, 204))
				grphx.DrawRectangle(selPen, rct)
			End Using
			grphx.SmoothingMode = SmoothingMode.AntiAlias
			Using linePen As New Pen(Color.Maroon, 2)
				grphx.DrawLine(linePen, 0, Height - 1, Width, Height - 1)
			End Using
			' For Width 100 the points are (42, Height+1), (50, Height-8) and (58, Height+1); the
			' base lies past the bottom edge, so only the upper part of the triangle shows.
			Dim p() As Point = {New Point(CInt(Width / 2.0 - 8), Height + 1), New Point(CInt(Width / 2.0), Height - 8), New Point(CInt(Width / 2.0 + 8), Height + 1)}
			grphx.FillPolygon(Brushes.White, p)
			Using polyPen As New Pen(Color.Maroon, 2)
				grphx.DrawPolygon(polyPen, p)
			End Using
		End If
		Dim sf As StringFormat = StringFormat.GenericDefault
		sf.Alignment = StringAlignment.Center
		sf.LineAlignment = StringAlignment.Center
		' The text rectangle is moved down 3 pixels but keeps its full height, so the centered
		' text sits slightly below the middle.
		Dim rct2 As New Rectangle(ClientRectangle.X, ClientRectangle.Y + 3, ClientRectangle.Width, ClientRectangle.Height)
		Using textBrush As New SolidBrush(ForeColor)
			grphx.DrawString(Text, Font, textBrush, rct2, sf)
		End Using
		e.Graphics.DrawImage(bmp, 0, 0)
		grphx.Dispose()
		bmp.Dispose()
	End Sub
	
	Public Property Selected() As Boolean
		Get
			Return _selected
		End Get
		Set(value As Boolean)
			_selected = value
			' The control is drawn right away on a Graphics from CreateGraphics, which is disposed
			' afterwards, instead of waiting for the next paint message.
			Using g As Graphics = CreateGraphics()
				OnPaint(New PaintEventArgs(g, New Rectangle(0, 0, Width, Height)))
			End Using
		End Set
	End Property
End Class
