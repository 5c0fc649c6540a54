Option Strict On

Namespace Player.UserContorl
    ''' <summary>
    ''' Paints a label's text itself: a caption wider than the label is squeezed horizontally, down to
    ''' MinScale of its width, so it still fits. The label's own Text stays empty; Text here holds it.
    ''' </summary>
    Public Class PaintingHorizontalScaleTextBehavior
        ''' <summary>
        ''' The label whose Paint event this instance draws; no code here removes the handler added
        ''' in New.
        ''' </summary>
        Private ReadOnly _label As Label
        Private _text As String
        Private _textAlign As ContentAlignment = ContentAlignment.MiddleCenter
        ''' <summary>
        ''' At the default of 1.0 there is no squeeze, so a caption that is too wide is clipped at
        ''' the label's edge.
        ''' </summary>
        Private _minScale As Single = 1.0F

        Public Sub New(label As Label)
            _label = label
            ' The caption moves here and the label's Text is cleared, so the label paints no text
            ' of its own and only HandlePaint draws it.
            _text = label.Text
            label.Text = String.Empty
            AddHandler label.Paint, AddressOf HandlePaint
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                ' Each setter invalidates the label so the next Paint uses the new value.
                _label.Invalidate()
            End Set
        End Property

        Public Property TextAlign As ContentAlignment
            Get
                Return _textAlign
            End Get
            Set(value As ContentAlignment)
                _textAlign = value
                _label.Invalidate()
            End Set
        End Property

        ''' <summary>Smallest horizontal scale (1 = no squeeze); text past that is clipped.</summary>
        Public Property MinScale As Single
            Get
                Return _minScale
            End Get
            Set(value As Single)
                _minScale = value
                _label.Invalidate()
            End Set
        End Property

        Private Sub HandlePaint(sender As Object, e As PaintEventArgs)
            If String.IsNullOrEmpty(_text) Then Return
            Dim area As Rectangle = _label.ClientRectangle
            Dim g As Graphics = e.Graphics
            Using fmt As New StringFormat(StringFormat.GenericTypographic)
                ' NoWrap keeps the caption on one line, so the measured width is its full
                ' single-line width.
                fmt.FormatFlags = fmt.FormatFlags Or StringFormatFlags.NoWrap
                ' The horizontal part of TextAlign decides this: any Center value gives Center and
                ' any Right value gives Far, so BottomRight gives Far.
                fmt.Alignment = ToStringAlignment(_textAlign, ContentAlignment.TopCenter Or ContentAlignment.MiddleCenter Or ContentAlignment.BottomCenter,
                                                  ContentAlignment.TopRight Or ContentAlignment.MiddleRight Or ContentAlignment.BottomRight)
                fmt.LineAlignment = ToStringAlignment(_textAlign, ContentAlignment.MiddleLeft Or ContentAlignment.MiddleCenter Or ContentAlignment.MiddleRight,
                                                      ContentAlignment.BottomLeft Or ContentAlignment.BottomCenter Or ContentAlignment.BottomRight)
                Dim width As Single = g.MeasureString(_text, _label.Font, PointF.Empty, fmt).Width
                Dim scale As Single = 1.0F
                ' The width > 0 test guards the division. For example, a 100-pixel label with
                ' 125-pixel text gives 0.8; with MinScale 0.9 the scale is 0.9 and the overflow is
                ' clipped.
                If width > area.Width AndAlso width > 0 Then scale = Math.Max(_minScale, area.Width / width)
                ' Saving and restoring keeps the scale transform from reaching anything drawn
                ' later on this Graphics.
                Dim state = g.Save()
                g.ScaleTransform(scale, 1.0F)
                Using brush As New SolidBrush(If(_label.Enabled, _label.ForeColor, SystemColors.GrayText))
                    ' The scale also shrinks coordinates, so X and Width are divided by it so that
                    ' the rectangle lands exactly on the client area.
                    g.DrawString(_text, _label.Font, brush, New RectangleF(area.X / scale, area.Y, area.Width / scale, area.Height), fmt)
                End Using
                g.Restore(state)
            End Using
        End Sub

        Private Shared Function ToStringAlignment(align As ContentAlignment, centers As ContentAlignment, fars As ContentAlignment) As StringAlignment
            ' Center is tested before Far, and a value matching neither mask falls to Near.
            If (align And centers) <> 0 Then Return StringAlignment.Center
            If (align And fars) <> 0 Then Return StringAlignment.Far
            Return StringAlignment.Near
        End Function
    End Class
End Namespace
