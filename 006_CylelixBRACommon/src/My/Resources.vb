' Images of 006: button skin (BTNBG_*, btnbg_*_on), key-name labels (on_*), title banner (HEAD1/2),
' user and title icons (HITO, CIRCLE) and the loading picture. They ship as blank placeholder PNGs in
' My/Resources, embedded in the assembly under "Cylelix.BRA.Common.Resources.<name>.png".
Namespace My.Resources

    ''' <summary>
    ''' Module members are shared, so callers reach each image as My.Resources.Name; none of the
    ''' properties caches, and every read decodes the PNG again through GetBitmap.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' A new Bitmap on every call: BRAReSizeButton disposes the image it swaps out. The bitmap
        ''' keeps its own copy of the bytes, since GDI+ reads the stream for the bitmap's lifetime.
        ''' </summary>
        Private Function GetBitmap(name As String) As System.Drawing.Bitmap
            ' The manifest name is the fixed prefix, then the name, then ".png", and the lookup is
            ' case-sensitive, so "BTNBG_CENTER" and "btnbg_center" are different resources. If no
            ' resource has that name the stream is Nothing: the Using still ends quietly, but
            ' CopyTo below throws a NullReferenceException.
            Using stream = GetType(Resources).Assembly.GetManifestResourceStream("Cylelix.BRA.Common.Resources." & name & ".png")
                ' The copy is not put in a Using. Disposing it here would leave the returned
                ' bitmap without the data it reads on later draws or saves.
                Dim bytes As New System.IO.MemoryStream()
                ' CopyTo reads from the resource stream's current position to its end and leaves
                ' the copy's position at its end.
                stream.CopyTo(bytes)
                ' Without this rewind the Bitmap constructor would find no data at the current
                ' position and throw an ArgumentException.
                bytes.Position = 0
                ' The resource stream closes when the Using ends, after the bitmap is built; the
                ' bitmap depends only on the copy. The caller owns the returned bitmap and must
                ' dispose it.
                Return New System.Drawing.Bitmap(bytes)
            End Using
        End Function

        ''' <summary>
        ''' Each property passes its own name, with the same spelling and case, as the resource
        ''' name, so renaming a property means changing its string too. Two reads of one property
        ''' give two distinct bitmaps that never compare equal by reference.
        ''' </summary>
        Friend ReadOnly Property BTNBG_CENTER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BTNBG_CENTER")
            End Get
        End Property

        Friend ReadOnly Property BTNBG_CENTER_BLUE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BTNBG_CENTER_BLUE")
            End Get
        End Property

        Friend ReadOnly Property BTNBG_LEFT() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BTNBG_LEFT")
            End Get
        End Property

        Friend ReadOnly Property BTNBG_LEFT_BLUE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BTNBG_LEFT_BLUE")
            End Get
        End Property

        Friend ReadOnly Property BTNBG_RIGHT() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BTNBG_RIGHT")
            End Get
        End Property

        Friend ReadOnly Property BTNBG_RIGHT_BLUE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BTNBG_RIGHT_BLUE")
            End Get
        End Property

        ''' <summary>
        ''' These lowercase names are separate resources from the uppercase BTNBG_* ones and are
        ''' told apart only by case in the lookup.
        ''' </summary>
        Friend ReadOnly Property btnbg_center_blue_on() As System.Drawing.Bitmap
            Get
                Return GetBitmap("btnbg_center_blue_on")
            End Get
        End Property

        Friend ReadOnly Property btnbg_center_gray_on() As System.Drawing.Bitmap
            Get
                Return GetBitmap("btnbg_center_gray_on")
            End Get
        End Property

        Friend ReadOnly Property btnbg_left_blue_on() As System.Drawing.Bitmap
            Get
                Return GetBitmap("btnbg_left_blue_on")
            End Get
        End Property

        Friend ReadOnly Property btnbg_left_gray_on() As System.Drawing.Bitmap
            Get
                Return GetBitmap("btnbg_left_gray_on")
            End Get
        End Property

        Friend ReadOnly Property btnbg_right_blue_on() As System.Drawing.Bitmap
            Get
                Return GetBitmap("btnbg_right_blue_on")
            End Get
        End Property

        Friend ReadOnly Property btnbg_right_gray_on() As System.Drawing.Bitmap
            Get
                Return GetBitmap("btnbg_right_gray_on")
            End Get
        End Property

        Friend ReadOnly Property CIRCLE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("CIRCLE")
            End Get
        End Property

        Friend ReadOnly Property HEAD1() As System.Drawing.Bitmap
            Get
                Return GetBitmap("HEAD1")
            End Get
        End Property

        Friend ReadOnly Property HEAD2() As System.Drawing.Bitmap
            Get
                Return GetBitmap("HEAD2")
            End Get
        End Property

        Friend ReadOnly Property HITO() As System.Drawing.Bitmap
            Get
                Return GetBitmap("HITO")
            End Get
        End Property

        Friend ReadOnly Property loading() As System.Drawing.Bitmap
            Get
                Return GetBitmap("loading")
            End Get
        End Property

        ''' <summary>
        ''' The two-digit number is part of the resource name, so a lookup of "on_f1" would find
        ''' nothing.
        ''' </summary>
        Friend ReadOnly Property on_f01() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f01")
            End Get
        End Property

        Friend ReadOnly Property on_f02() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f02")
            End Get
        End Property

        Friend ReadOnly Property on_f03() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f03")
            End Get
        End Property

        Friend ReadOnly Property on_f04() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f04")
            End Get
        End Property

        Friend ReadOnly Property on_f05() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f05")
            End Get
        End Property

        Friend ReadOnly Property on_f06() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f06")
            End Get
        End Property

        Friend ReadOnly Property on_f07() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f07")
            End Get
        End Property

        Friend ReadOnly Property on_f08() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f08")
            End Get
        End Property

        Friend ReadOnly Property on_f09() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f09")
            End Get
        End Property

        Friend ReadOnly Property on_f10() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f10")
            End Get
        End Property

        Friend ReadOnly Property on_f11() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f11")
            End Get
        End Property

        Friend ReadOnly Property on_f12() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_f12")
            End Get
        End Property

        Friend ReadOnly Property on_esc() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_esc")
            End Get
        End Property

        Friend ReadOnly Property on_ctrlenter() As System.Drawing.Bitmap
            Get
                Return GetBitmap("on_ctrlenter")
            End Get
        End Property

    End Module

End Namespace
