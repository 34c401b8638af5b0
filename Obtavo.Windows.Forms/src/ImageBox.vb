Imports System.ComponentModel
Imports Obtavo.Common

''' <summary>
''' Shows a picture and counts the frames and loops of an animated image. The animation stops when
''' it is disabled, when looping is off after the first pass, or when MaxLoops is reached.
''' </summary>
Public Class ImageBox

    ' ----------------------------------------------------------------------------------------------

#Region " ImageBox Private Variable Declarations "

    Private _Image As System.Drawing.Image
    Private _FrameCount As Integer
    Private _CurrentFrame As Integer
    Private _CurrentLoop As Integer
    Private _MaxLoops As Integer
    Private _EnableLooping As Boolean
    Private _EnableAnimation As Boolean
    Private _IsAnimating As Boolean
    Private _IsFrameChanged As Boolean

#End Region

    ' ----------------------------------------------------------------------------------------------

#Region " ImageBox Public Properties "

    Public Property Image() As Image
        Get
            Return _Image
        End Get
        Set(ByVal value As Image)
            ' SetImage must run first, so the animator is stopped for the old image while the old
            ' image is still held.
            SetImage(value)
            ShowImage()
        End Set
    End Property

    Public ReadOnly Property FrameCount() As Integer
        Get
            Return _FrameCount
        End Get
    End Property

    Public ReadOnly Property CurrentFrame() As Integer
        Get
            Return _CurrentFrame
        End Get
    End Property

    Public ReadOnly Property CurrentLoop() As Integer
        Get
            Return _CurrentLoop
        End Get
    End Property

    ''' <summary>
    ''' Zero means no limit on the number of loops.
    ''' </summary>
    Public Property MaxLoops() As Integer
        Get
            Return _MaxLoops
        End Get
        Set(ByVal value As Integer)
            _MaxLoops = value
        End Set
    End Property

    Public Property EnableLooping() As Boolean
        Get
            Return _EnableLooping
        End Get
        Set(ByVal value As Boolean)
            _EnableLooping = value
        End Set
    End Property

    Public Property EnableAnimation() As Boolean
        Get
            Return _EnableAnimation
        End Get
        Set(ByVal value As Boolean)
            _EnableAnimation = value
            ShowImage()
        End Set
    End Property

    Public ReadOnly Property IsAnimating() As Boolean
        Get
            Return _IsAnimating
        End Get
    End Property

#End Region

    ' ----------------------------------------------------------------------------------------------

#Region " ImageBox Private Methods "

    Private Sub SetImage(ByVal img As Image)

        ' Stop the current animation
        System.Drawing.ImageAnimator.StopAnimate(Me.Image, New EventHandler(AddressOf Image_FrameChanged))

        ' Clear the image and reset the animation settings
        _Image = Nothing
        _FrameCount = 0
        _CurrentFrame = 0
        _CurrentLoop = 0
        _IsAnimating = False

        ' Set the new image
        _Image = img

    End Sub

    Private Sub ShowImage()

        Dim img As Image
        Dim ImageBox As PictureBox = Nothing

        img = Me.Image

        ' Stop the current animation
        System.Drawing.ImageAnimator.StopAnimate(img, New EventHandler(AddressOf Image_FrameChanged))

        ' FrameCount is read only for images that can animate. A still image keeps the 0 set by
        ' SetImage, so the check below never marks it animating.
        If Not Basic.IsNull(img) AndAlso System.Drawing.ImageAnimator.CanAnimate(img) Then

            ' Get the number of frames in the animation
            Dim frameGuid As Guid = img.FrameDimensionsList(0)
            ' The frame count is read along the first frame dimension. A 10-frame GIF gives 10.
            _FrameCount = img.GetFrameCount(New System.Drawing.Imaging.FrameDimension(frameGuid))

        End If

        SetPictureImage(img)

        If Not Basic.IsNull(img) AndAlso Me.EnableAnimation AndAlso Me.FrameCount > 0 AndAlso System.Drawing.ImageAnimator.CanAnimate(img) Then

            ' Set the flag to mark the animation as being started
            _IsAnimating = True
            System.Drawing.ImageAnimator.Animate(img, New EventHandler(AddressOf Image_FrameChanged))

        Else
            _IsAnimating = False
        End If

    End Sub

    Private Sub SetPictureImage(ByVal img As Image)

    End Sub

    ' Used to disable forced printing of images if using a previous version of the framework
    Private Sub ImagePictureBox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim fi As System.Reflection.FieldInfo = GetType(PictureBox).GetField("currentlyAnimating", _
                                System.Reflection.BindingFlags.Instance Or _
                                System.Reflection.BindingFlags.NonPublic)

        fi.SetValue(sender, False)
    End Sub

    Private Sub Image_FrameChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim EndAnimation As Boolean = False

        _IsFrameChanged = False

        ' Increment current frame index
        _CurrentFrame = _CurrentFrame + 1

        ' If we passed the end, loop back to the beginning
        If _CurrentFrame >= _FrameCount Then
            _CurrentFrame = 0
            _CurrentLoop = _CurrentLoop + 1
        End If

        ' Check for end of animation
        EndAnimation = False

        ' If animation is disabled, then quit
        If Not EndAnimation AndAlso Not Me.EnableAnimation Then EndAnimation = True

        ' If looping is disabled and we hit the first loop, then quit
        If Not EndAnimation AndAlso Not Me.EnableLooping AndAlso Me.CurrentLoop > 0 Then EndAnimation = True

        ' If we passed the maximum loop count, then quit
        If Not EndAnimation AndAlso Me.MaxLoops <> 0 AndAlso Me.CurrentLoop >= Me.MaxLoops Then EndAnimation = True

        If EndAnimation Then

            ' --- End the animation

            ' Set the animation flag
            _IsAnimating = False

            ' Stop the animator
            System.Drawing.ImageAnimator.StopAnimate(Me.Image, New EventHandler(AddressOf Image_FrameChanged))
        Else

            ' --- The animation continues, trigger a refresh only

            ' At this point, the frame has changed but the screen has not been updated.
            ' If we call Refresh(), all the other buffered window messages will be processed,
            ' including our WM_TIMER messages for all other ImageBoxes on the form. This
            ' effectively cancels out any throttling we try to implement on the refresh rate
            ' for the animation. The solution is to call Invalidate(). The screen will be
            ' updated only when the form message loop is idle.
            _IsFrameChanged = True

        End If
        ' This runs in both branches, so the final state is also repainted.
        Me.Invalidate()

    End Sub

    Private Sub ImageBox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Each FrameChanged allows one UpdateFrames call, so frames advance on paint and never
        ' twice for one change.
        If IsAnimating AndAlso _IsFrameChanged Then
            _IsFrameChanged = False
            System.Drawing.ImageAnimator.UpdateFrames(Me.Image)
        End If
    End Sub

#End Region

End Class
