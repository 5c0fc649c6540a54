' A composite button built from a top label, a bottom caption label, a center panel and left and
' right picture boxes, which together behave as one control. Mouse down, up and leave on any of
' the five parts go through RedrawBotton to swap the background between pressed and released
' images, and a click on any part re-raises the single Click event. ShortcutKey drives three
' things: the key image on the top label, whether the background uses the blue (CtrlEnter) or gray
' image set, and the Keys value exposed by ShortcutKeyData. The caption is handled by a
' PaintingHorizontalScaleTextBehavior wrapped around the bottom label, with a minimum horizontal
' scale. Every image swap disposes the image it replaces, and Disposed clears all four image slots
' so the last ones are disposed too.
Option Strict On
Option Explicit On
Option Infer On

Imports System.ComponentModel

Namespace Player.UserContorl
<DefaultEvent("Click")> _
Public Class BRAReSizeButton
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        'ビルドで行ったフォントの差し替えを行うため↓フチ消し手法が利用できないと思われる
        With Me.LblBottom.Font
            ' OriginalFontName differs from Name when the requested font was not available and
            ' another face was used; in that case the label gets a fresh MS UI Gothic font that
            ' keeps every other attribute of the current one.
            If (.OriginalFontName = .Name) = False Then
                Me.LblBottom.Font = New System.Drawing.Font("MS UI Gothic", .Size, .Style, .Unit, .GdiCharSet, .GdiVerticalFont)
            End If
        End With

        ' Created after the font step, so the label passed in already carries whichever font that
        ' step left; MinScale 0.7 matches the DefaultValue declared on CaptionMinScale.
        Me._paintingLabelTextBehavior = New PaintingHorizontalScaleTextBehavior(Me.LblBottom) With {.TextAlign = Me.LblBottom.TextAlign, .MinScale = 0.7F}
    End Sub
    ''' <summary>
    ''' Not set by the constructor, so it starts as the enum default F1 (value 0), and the top label
    ''' image is not changed until the setter runs.
    ''' </summary>
    Private _shortcutKey As ShortcutKeyEnum
    Public Property ShortcutKey() As ShortcutKeyEnum
        Get
            Return Me._shortcutKey
        End Get
        Set(value As ShortcutKeyEnum)
            ' The field is stored before the image swap because RedrawBotton and Load read
            ' ShortcutKey to choose blue or gray images.
            Me._shortcutKey = value

            SetShortCutKeyImage(value)
        End Set
    End Property

    ''' <summary>
    ''' Throws InvalidOperationException through ConvertShortcutKeyToKeyData if the field holds a
    ''' value outside the enum.
    ''' </summary>
    Public ReadOnly Property ShortcutKeyData() As Keys
        Get
            Return ConvertShortcutKeyToKeyData(Me.ShortcutKey)
        End Get
    End Property

    Private _paintingLabelTextBehavior As PaintingHorizontalScaleTextBehavior
    ''' <summary>
    ''' Reads and writes go through the painting behaviour rather than LblBottom.Text, so the
    ''' caption is set here and not on the label.
    ''' </summary>
    Public Property Caption() As String
        Get
            Return Me._paintingLabelTextBehavior.Text
        End Get
        Set(value As String)
            Me._paintingLabelTextBehavior.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Because 0.7 equals the constructor's value, the designer does not serialize this property
    ''' unless it has been changed.
    ''' </summary>
    <DefaultValue(0.7F)>
    Public Property CaptionMinScale() As Single
        Get
            Return Me._paintingLabelTextBehavior.MinScale
        End Get
        Set(value As Single)
            Me._paintingLabelTextBehavior.MinScale = value
        End Set
    End Property

    ''' <summary>
    ''' Implicit values run from F1 = 0 through F12 = 11, then Escape = 12 and CtrlEnter = 13, so
    ''' adding or reordering members changes stored integers.
    ''' </summary>
    Public Enum ShortcutKeyEnum
        F1
        F2
        F3
        F4
        F5
        F6
        F7
        F8
        F9
        F10
        F11
        F12
        [Escape]
        CtrlEnter
    End Enum

    ''' <summary>
    ''' RedrawBotton only tests for Down, so Up and Leave both produce the released images.
    ''' </summary>
    Private Enum MouseStates
        Up
        Down
        Leave
    End Enum

    ''' <summary>
    ''' Lazy builds the array once, on first access, and every caller then gets that same instance;
    ''' Escape and CtrlEnter are left out, so it holds exactly the twelve function keys.
    ''' </summary>
    Private Shared ReadOnly _functionKeys As New Lazy(Of IEnumerable(Of ShortcutKeyEnum))(Function()
                                                                                              Return {ShortcutKeyEnum.F1, ShortcutKeyEnum.F2, ShortcutKeyEnum.F3, ShortcutKeyEnum.F4, ShortcutKeyEnum.F5, ShortcutKeyEnum.F6, ShortcutKeyEnum.F7, ShortcutKeyEnum.F8, ShortcutKeyEnum.F9, ShortcutKeyEnum.F10, ShortcutKeyEnum.F11, ShortcutKeyEnum.F12}
                                                                                          End Function)

    Public Shared ReadOnly Property FunctionKeys() As IEnumerable(Of ShortcutKeyEnum)
        Get
            Return _functionKeys.Value
        End Get
    End Property

    ''' <summary>
    ''' For CtrlEnter, LButton (1) Or MButton (4) Or Back (8) gives 13, which is the code of
    ''' Keys.Enter, and Or Keys.Control adds the Ctrl modifier. Any integer cast to the enum that
    ''' matches no case reaches Case Else and throws.
    ''' </summary>
    Public Shared Function ConvertShortcutKeyToKeyData(shortcut As ShortcutKeyEnum) As Keys
        Select Case shortcut
            Case ShortcutKeyEnum.CtrlEnter
                Return Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Control

            Case ShortcutKeyEnum.Escape : Return Keys.Escape
            Case ShortcutKeyEnum.F1 : Return Keys.F1
            Case ShortcutKeyEnum.F2 : Return Windows.Forms.Keys.F2
            Case ShortcutKeyEnum.F3 : Return Windows.Forms.Keys.F3
            Case ShortcutKeyEnum.F4 : Return Windows.Forms.Keys.F4
            Case ShortcutKeyEnum.F5 : Return Windows.Forms.Keys.F5
            Case ShortcutKeyEnum.F6 : Return Windows.Forms.Keys.F6
            Case ShortcutKeyEnum.F7 : Return Windows.Forms.Keys.F7
            Case ShortcutKeyEnum.F8 : Return Windows.Forms.Keys.F8
            Case ShortcutKeyEnum.F9 : Return Windows.Forms.Keys.F9
            Case ShortcutKeyEnum.F10 : Return Windows.Forms.Keys.F10
            Case ShortcutKeyEnum.F11 : Return Windows.Forms.Keys.F11
            Case ShortcutKeyEnum.F12 : Return Windows.Forms.Keys.F12
            Case Else
                Throw New InvalidOperationException()
        End Select
    End Function

    ''' <summary>
    ''' Raised by the Click handlers of all five parts and by PerformClick, with the part that was
    ''' clicked as sender rather than this control.
    ''' </summary>
    Public Event Click(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Each of the five parts has the same four handlers. Leave also restores the released look, so
    ''' dragging off the button while the mouse is held shows it as released.
    ''' </summary>
    Private Sub LblBottom_MouseDown(sender As Object, e As MouseEventArgs) Handles LblBottom.MouseDown
        RedrawBotton(MouseStates.Down)
    End Sub

    Private Sub LblBottom_Click(sender As Object, e As EventArgs) Handles LblBottom.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub LblBottom_MouseLeave(sender As Object, e As EventArgs) Handles LblBottom.MouseLeave
        RedrawBotton(MouseStates.Leave)
    End Sub

    Private Sub LblBottom_MouseUp(sender As Object, e As MouseEventArgs) Handles LblBottom.MouseUp
        RedrawBotton(MouseStates.Up)
    End Sub

    ''' <summary>
    ''' Mouse events go to the part under the cursor, which is why every part forwards them and not
    ''' only the bottom label.
    ''' </summary>
    Private Sub LblTop_MouseDown(sender As Object, e As MouseEventArgs) Handles LblTop.MouseDown
        RedrawBotton(MouseStates.Down)
    End Sub

    Private Sub LblTop_Click(sender As Object, e As EventArgs) Handles LblTop.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub LblTop_MouseLeave(sender As Object, e As EventArgs) Handles LblTop.MouseLeave
        RedrawBotton(MouseStates.Leave)
    End Sub

    Private Sub LblTop_MouseUp(sender As Object, e As MouseEventArgs) Handles LblTop.MouseUp
        RedrawBotton(MouseStates.Up)
    End Sub

    Private Sub PnlCenter_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlCenter.MouseDown
        RedrawBotton(MouseStates.Down)
    End Sub

    Private Sub PnlCenter_Click(sender As Object, e As EventArgs) Handles PnlCenter.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub PnlCenter_MouseLeave(sender As Object, e As EventArgs) Handles PnlCenter.MouseLeave
        RedrawBotton(MouseStates.Leave)
    End Sub

    Private Sub PnlCenter_MouseUp(sender As Object, e As MouseEventArgs) Handles PnlCenter.MouseUp
        RedrawBotton(MouseStates.Up)
    End Sub

    Private Sub PibLeft_MouseDown(sender As Object, e As MouseEventArgs) Handles PibLeft.MouseDown
        RedrawBotton(MouseStates.Down)
    End Sub

    Private Sub PibLeft_Click(sender As Object, e As EventArgs) Handles PibLeft.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub PibLeft_MouseLeave(sender As Object, e As EventArgs) Handles PibLeft.MouseLeave
        RedrawBotton(MouseStates.Leave)
    End Sub

    Private Sub PibLeft_MouseUp(sender As Object, e As MouseEventArgs) Handles PibLeft.MouseUp
        RedrawBotton(MouseStates.Up)
    End Sub

    Private Sub PibRight_MouseDown(sender As Object, e As MouseEventArgs) Handles PibRight.MouseDown
        RedrawBotton(MouseStates.Down)
    End Sub

    Private Sub PibRight_Click(sender As Object, e As EventArgs) Handles PibRight.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub PibRight_MouseLeave(sender As Object, e As EventArgs) Handles PibRight.MouseLeave
        RedrawBotton(MouseStates.Leave)
    End Sub

    Private Sub PibRight_MouseUp(sender As Object, e As MouseEventArgs) Handles PibRight.MouseUp
        RedrawBotton(MouseStates.Up)
    End Sub

    ''' <summary>
    ''' Down selects the *_on images and every other state the released ones; in both branches
    ''' CtrlEnter selects the blue set and any other key the gray set.
    ''' </summary>
    Private Sub RedrawBotton(mouseState As MouseStates)
        If (mouseState = MouseStates.Down) Then
            If (Me.ShortcutKey = ShortcutKeyEnum.CtrlEnter) Then
                swapPanelImage(PnlCenter, My.Resources.btnbg_center_blue_on)
                swapPictureBoxImage(PibLeft, My.Resources.btnbg_left_blue_on)
                swapPictureBoxImage(PibRight, My.Resources.btnbg_right_blue_on)
            Else
                swapPanelImage(PnlCenter, My.Resources.btnbg_center_gray_on)
                swapPictureBoxImage(PibLeft, My.Resources.btnbg_left_gray_on)
                swapPictureBoxImage(PibRight, My.Resources.btnbg_right_gray_on)
            End If

        Else
            If (Me.ShortcutKey = ShortcutKeyEnum.CtrlEnter) Then
                swapPanelImage(PnlCenter, My.Resources.BTNBG_CENTER_BLUE)
                swapPictureBoxImage(PibLeft, My.Resources.BTNBG_LEFT_BLUE)
                swapPictureBoxImage(PibRight, My.Resources.BTNBG_RIGHT_BLUE)
            Else
                swapPanelImage(PnlCenter, My.Resources.BTNBG_CENTER)
                swapPictureBoxImage(PibLeft, My.Resources.BTNBG_LEFT)
                swapPictureBoxImage(PibRight, My.Resources.BTNBG_RIGHT)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only CtrlEnter also sets the background, to blue released images. Switching later from
    ''' CtrlEnter to another key changes the top image and leaves the background as it was until the
    ''' next mouse event.
    ''' </summary>
    Private Sub SetShortCutKeyImage(shortKey As ShortcutKeyEnum)
        Select Case shortKey
            Case ShortcutKeyEnum.F1 : swapLabelImage(LblTop, My.Resources.on_f01)
            Case ShortcutKeyEnum.F2 : swapLabelImage(LblTop, My.Resources.on_f02)
            Case ShortcutKeyEnum.F3 : swapLabelImage(LblTop, My.Resources.on_f03)
            Case ShortcutKeyEnum.F4 : swapLabelImage(LblTop, My.Resources.on_f04)
            Case ShortcutKeyEnum.F5 : swapLabelImage(LblTop, My.Resources.on_f05)
            Case ShortcutKeyEnum.F6 : swapLabelImage(LblTop, My.Resources.on_f06)
            Case ShortcutKeyEnum.F7 : swapLabelImage(LblTop, My.Resources.on_f07)
            Case ShortcutKeyEnum.F8 : swapLabelImage(LblTop, My.Resources.on_f08)
            Case ShortcutKeyEnum.F9 : swapLabelImage(LblTop, My.Resources.on_f09)
            Case ShortcutKeyEnum.F10 : swapLabelImage(LblTop, My.Resources.on_f10)
            Case ShortcutKeyEnum.F11 : swapLabelImage(LblTop, My.Resources.on_f11)
            Case ShortcutKeyEnum.F12 : swapLabelImage(LblTop, My.Resources.on_f12)
            Case ShortcutKeyEnum.Escape : swapLabelImage(LblTop, My.Resources.on_esc)
            Case ShortcutKeyEnum.CtrlEnter
                swapLabelImage(LblTop, My.Resources.on_ctrlenter)
                swapPanelImage(PnlCenter, My.Resources.BTNBG_CENTER_BLUE)
                swapPictureBoxImage(PibLeft, My.Resources.BTNBG_LEFT_BLUE)
                swapPictureBoxImage(PibRight, My.Resources.BTNBG_RIGHT_BLUE)
        End Select
    End Sub

    ''' <summary>
    ''' Raises Click with whatever sender and arguments the caller passes, without showing pressed
    ''' images.
    ''' </summary>
    Public Sub PerformClick(sender As Object, e As EventArgs)
        RaiseEvent Click(sender, e)
    End Sub

    ''' <summary>
    ''' Assigns the new image first and then disposes the old one, so the control never holds a
    ''' disposed image. Passing Nothing clears the slot, and a null control is ignored.
    ''' </summary>
    Private Shared Sub swapPictureBoxImage(ByRef pictBox As PictureBox, ByRef imgResource As System.Drawing.Image)
        If (pictBox IsNot Nothing) Then
            Dim oldImg As Image = pictBox.BackgroundImage
            pictBox.BackgroundImage = imgResource
            If (oldImg IsNot Nothing) Then
                oldImg.Dispose()
            End If
        End If
    End Sub

    Private Shared Sub swapPanelImage(ByRef panelControl As Panel, ByRef imgResource As System.Drawing.Image)
        If (panelControl IsNot Nothing) Then
            Dim oldImg As Image = panelControl.BackgroundImage
            panelControl.BackgroundImage = imgResource
            If (oldImg IsNot Nothing) Then
                oldImg.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses Label.Image rather than BackgroundImage, because the key image on the top label is a
    ''' foreground image.
    ''' </summary>
    Private Shared Sub swapLabelImage(ByRef labelControl As Label, ByRef imgResource As System.Drawing.Image)
        If (labelControl IsNot Nothing) Then
            Dim oldImg As Image = labelControl.Image
            labelControl.Image = imgResource
            If (oldImg IsNot Nothing) Then
                oldImg.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passing Nothing makes each swap dispose the control's last image and leave the slot empty.
    ''' </summary>
    Private Sub BRAReSizeButton_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        swapLabelImage(Me.LblTop, Nothing)
        swapPanelImage(Me.PnlCenter, Nothing)
        swapPictureBoxImage(Me.PibLeft, Nothing)
        swapPictureBoxImage(Me.PibRight, Nothing)
    End Sub

    ''' <summary>
    ''' These are the gray released images, applied when the control loads unless ShortcutKey is
    ''' CtrlEnter, which has already set the blue released images.
    ''' </summary>
    Private Sub BRAReSizeButton_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Up and Leave in RedrawBotton later reuse these same gray released images, so this
        ' matches what the first mouse release would show.
        If (Me.ShortcutKey <> ShortcutKeyEnum.CtrlEnter) Then
            swapPanelImage(Me.PnlCenter, My.Resources.BTNBG_CENTER)
            swapPictureBoxImage(Me.PibLeft, My.Resources.BTNBG_LEFT)
            swapPictureBoxImage(Me.PibRight, My.Resources.BTNBG_RIGHT)
        End If
    End Sub
End Class
End Namespace
