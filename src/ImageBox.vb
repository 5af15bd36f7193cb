Imports System.IO
Public Class ImageBox
    ''' <summary>
    ''' Stays 0x0 until LimitImageSize is set, so nothing is scaled by default.
    ''' </summary>
    Private LimitSize As Size
    Private _ImageFormat As Imaging.ImageFormat

    Public Property Image() As Image
        Get
            Return Me.PictureEdit1.Image
        End Get
        Set(ByVal Value As Image)
            Me.PictureEdit1.Image = Value
        End Set
    End Property

    Public Property LimitImageSize() As Size
        Get
            Return LimitSize
        End Get
        Set(ByVal Value As Size)
            LimitSize = Value
        End Set
    End Property

    Public Property ImageFormat() As Imaging.ImageFormat
        Get
            Return _ImageFormat
        End Get
        Set(ByVal Value As Imaging.ImageFormat)
            _ImageFormat = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns DBNull.Value when the box is empty, otherwise the picture's bytes in ImageFormat. An
    ''' oversized picture is first scaled down and replaces the one shown.
    ''' </summary>
    Public ReadOnly Property GetImageStream() As Object
        Get
            If Me.PictureEdit1.Image Is Nothing Then Return DBNull.Value
            Dim m As New MemoryStream
            If Me.PictureEdit1.Image IsNot Nothing Then
                If IsOverSize(Me.PictureEdit1.Image) Then
                    Me.PictureEdit1.Image = ResizeImage(Me.PictureEdit1.Image, LimitSize)
                End If
                Me.PictureEdit1.Image.Save(m, _ImageFormat)
            End If
            Return m.ToArray
        End Get
    End Property


    Public Sub LoadImageFromStream(ByVal DataStream As Object)
        ' DBNull leaves the current picture in place rather than clearing it; any other value must
        ' be a Byte array.
        If DataStream Is DBNull.Value Then Exit Sub
        Dim DBBinaryArray As New MemoryStream(CType(DataStream, Byte()), 0, DataStream.Length)
        Me.PictureEdit1.Image = Image.FromStream(DBBinaryArray)
    End Sub

    Private Function IsOverSize(ByVal InputImage As Image) As Boolean

        If InputImage Is Nothing Then Return False
        ' A zero width or height in the limit means no limit.
        If LimitSize.Height = 0 Or LimitSize.Width = 0 Then Return False

        If InputImage.Width > LimitSize.Width Or InputImage.Height > LimitSize.Height Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function ResizeImage(ByVal InputImage As Image, ByVal ToSize As Size) As Image
        If InputImage Is Nothing Then Return Nothing
        If ToSize.Height = 0 Or ToSize.Width = 0 Then Return InputImage

        'Đặt biến
        Dim gr As Graphics
        Dim bmp As Bitmap

        'Set tỷ lệ khung hình
        Dim Ratio As Single = InputImage.Width / InputImage.Height
        Dim NewSize As New Size(ToSize)

        'Nếu ảnh gốc có chiều ngang lớn hơn
        If InputImage.Width > ToSize.Width Then
            NewSize.Width = ToSize.Width 'Gán chiều ngang ảnh mới bằng chiều ngang yêu cầu
            ' Assigning the Single result to an Integer field rounds it.
            NewSize.Height = NewSize.Width / Ratio    'Tính tỷ lệ chiều cao ảnh mới           

            'Nếu chiều cao mới lớn hơn yêu cầu thì đảo ngược lại
            If NewSize.Height > ToSize.Height Then
                NewSize.Height = ToSize.Height   'Gán chiều cao ảnh mới bằng chiều cao yêu cầu
                NewSize.Width = NewSize.Height * Ratio  'Tính tỷ lệ chiều ngang ảnh mới 
            End If
        Else
            'Nếu ảnh gốc nhỏ hơn hoặc bằng chiều ngang yêu cầu thì lấy tỷ lệ cũ
            NewSize.Width = InputImage.Width
            'Nếu chiều cao lớn hơn
            If InputImage.Height > ToSize.Height Then
                NewSize.Height = ToSize.Height
                NewSize.Width = NewSize.Height * Ratio
            Else
                NewSize.Height = InputImage.Height
            End If

        End If



        bmp = New Bitmap(NewSize.Width, NewSize.Height)
        gr = Graphics.FromImage(bmp)
        gr.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

        gr.DrawImage(InputImage, 0, 0, NewSize.Width, NewSize.Height)
        gr.Dispose()

        Return bmp

    End Function
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If Me.OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim MyImage As Image = Image.FromFile(Me.OpenFileDialog1.FileName)

            ' Pictures within the limit are still redrawn into a new bitmap of the same size; only
            ' a zero limit keeps the loaded image itself.
            Me.PictureEdit1.Image = ResizeImage(MyImage, LimitSize)
            If Me.PictureEdit1.Image IsNot MyImage Then MyImage.Dispose()
        End If

    End Sub
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Me.PictureEdit1.Image = Nothing
    End Sub
End Class
