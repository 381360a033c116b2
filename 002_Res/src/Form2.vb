' Collects one resource entry (a name plus a text value or file path) for one of five kinds and
' hands it back through RKey and RValue. A caller passes a kind to ShowDD, which raises and sizes
' that kind's panel and shows the form modally. The kind's confirm button checks that both text
' boxes are filled, then UPD builds the prefixed key and closes the form, so ShowDD returns. The
' BB buttons close without calling UPD, and ShowHelp reuses the same form to show a help panel.
Partial Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The caller reads these after the modal dialog returns. Only UPD assigns them, so closing
    ''' through the BB buttons or Button2 leaves whatever they already held.
    ''' </summary>
    Public RKey, RValue As String

    ''' <summary>
    ''' The same value chooses both the panel in ShowDD and the key prefix in UPD. Numbering starts
    ''' at 1, so a zero value matches no case in either method.
    ''' </summary>
    Enum SRD
        ShowStr = 1
        ShowImg = 2
        ShowIcon = 3
        ShowWav = 4
        ShowUDF = 5
    End Enum
    ''' <summary>
    ''' Each case brings one group box in front of the others, sizes the form to it with 10 extra
    ''' width and 26 extra height, and pins the box at the top-left. An unmatched value changes
    ''' nothing but still shows the dialog. ShowDialog blocks until Close is called.
    ''' </summary>
    Public Sub ShowDD(ByVal IsST As SRD)
        Select Case IsST
            Case SRD.ShowStr
                Me.GBStr.BringToFront()
                Me.Width = Me.GBStr.Width + 10
                Me.Height = Me.GBStr.Height + 26
                Me.GBStr.Left = 0
                Me.GBStr.Top = 0
            Case SRD.ShowImg
                Me.GBImg.BringToFront()
                Me.Width = Me.GBImg.Width + 10
                Me.Height = Me.GBImg.Height + 26
                Me.GBImg.Left = 0
                Me.GBImg.Top = 0
            Case SRD.ShowIcon
                Me.GBIcon.BringToFront()
                Me.Width = Me.GBIcon.Width + 10
                Me.Height = Me.GBIcon.Height + 26
                Me.GBIcon.Left = 0
                Me.GBIcon.Top = 0
            Case SRD.ShowWav
                Me.GBWav.BringToFront()
                Me.Width = Me.GBWav.Width + 10
                Me.Height = Me.GBWav.Height + 26
                Me.GBWav.Left = 0
                Me.GBWav.Top = 0
            Case SRD.ShowUDF
                Me.GBUDF.BringToFront()
                Me.Width = Me.GBUDF.Width + 10
                Me.Height = Me.GBUDF.Height + 26
                Me.GBUDF.Left = 0
                Me.GBUDF.Top = 0
        End Select
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler serves all five cancel buttons. It closes the form without setting the result
    ''' fields.
    ''' </summary>
    Private Sub BB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BB1.Click, BB2.Click, BB3.Click, BB4.Click, BB5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Both fields are cleared first, so an unmatched kind returns two empty strings. For example,
    ''' name CharOne under ShowStr gives RKey "STR_CharOne". Close ends the ShowDialog call in
    ''' ShowDD.
    ''' </summary>
    Public Sub UPD(ByVal IST As SRD)
        Me.RKey = "" : Me.RValue = ""
        Select Case IST
            Case SRD.ShowStr
                Me.RKey = "STR_" + TBStr1.Text
                Me.RValue = TBStr2.Text
            Case SRD.ShowImg
                Me.RKey = "IMG_" + TBImg1.Text
                Me.RValue = TBImg2.Text
            Case SRD.ShowIcon
                Me.RKey = "ICN_" + TBIcon1.Text
                Me.RValue = TBIcon2.Text
            Case SRD.ShowWav
                Me.RKey = "WAV_" + TBWav1.Text
                Me.RValue = TBWav2.Text
            Case SRD.ShowUDF
                Me.RKey = "UDF_" + TBUDF1.Text
                Me.RValue = TBUDF2.Text
        End Select
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both the name and the value are required. On failure the dialog stays open for
        ' correction.
        If TBStr1.Text = "" Or TBStr2.Text = "" Then
            MsgBox("内容不可为空!", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        UPD(SRD.ShowStr)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If TBImg1.Text = "" Or TBImg2.Text = "" Then
            MsgBox("内容不可为空!", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        UPD(SRD.ShowImg)
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If TBIcon1.Text = "" Or TBIcon2.Text = "" Then
            MsgBox("内容不可为空!", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        UPD(SRD.ShowIcon)
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If TBWav1.Text = "" Or TBWav2.Text = "" Then
            MsgBox("内容不可为空!", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        UPD(SRD.ShowWav)
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If TBUDF1.Text = "" Or TBUDF2.Text = "" Then
            MsgBox("内容不可为空!", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        UPD(SRD.ShowUDF)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Clearing FileName first makes an empty result mean the picker was cancelled, rather than
        ' reusing the previous choice.
        OFD.FileName = ""
        OFD.Filter = "图像文件(*.Bmp,*.Gif,*.Jpg,*.Png,*.Jpeg,*.emf)|*.bmp;*.gif;*.jpg;*.png;*.jpeg;*.emf"
        OFD.ShowDialog()
        Dim FileName As String = OFD.FileName
        If FileName = "" Then Exit Sub
        Me.TBImg2.Text = FileName
        ' The old preview is disposed only after the new image is assigned, so the picture box
        ' never holds a disposed image. If FromFile throws, the text box is already updated but
        ' the old preview remains.
        Dim OldImg As Image = PBImg.Image
        PBImg.Image = Image.FromFile(FileName)
        If Not OldImg Is Nothing Then OldImg.Dispose()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        OFD.FileName = ""
        OFD.Filter = "图标(*.Ico,*.cur)|*.ico;*.cur"
        OFD.ShowDialog()
        Dim FileName As String = OFD.FileName
        If FileName = "" Then Exit Sub
        Me.TBIcon2.Text = FileName
        ' Icon and cursor files are previewed through Image.FromFile, with the same disposal order
        ' as images.
        Dim OldImg As Image = PBIcon.Image
        PBIcon.Image = Image.FromFile(FileName)
        If Not OldImg Is Nothing Then OldImg.Dispose()
    End Sub
    ''' <summary>
    ''' Sound and arbitrary files store only the path and get no preview.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        OFD.FileName = ""
        OFD.Filter = "声音文件(*.Wav)|*.Wav"
        OFD.ShowDialog()
        Dim FileName As String = OFD.FileName
        If FileName = "" Then Exit Sub
        Me.TBWav2.Text = FileName
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        OFD.FileName = ""
        OFD.Filter = "所有文件(*.*)|*.*"
        OFD.ShowDialog()
        Dim FileName As String = OFD.FileName
        If FileName = "" Then Exit Sub
        Me.TBUDF2.Text = FileName
    End Sub

    ''' <summary>
    ''' Uses the same resizing as ShowDD, applied to the help panel. The text explains the
    ''' type-plus-name key scheme that UPD builds.
    ''' </summary>
    Public Sub ShowHelp()
        Me.GBHelp.BringToFront()
        Me.Width = Me.GBHelp.Width + 10
        Me.Height = Me.GBHelp.Height + 26
        Me.GBHelp.Left = 0
        Me.GBHelp.Top = 0
        Dim HelpText As String = vbTab + "这个小程序是我在使用资源文件时做的.我不喜欢用.NET自带的资源生成器,所以就做了这个软件."
        HelpText = HelpText + vbCrLf + vbTab + "本软件使用非常简单:首先选择'新建菜单',然后你可以在各项中添加你所需要的数据(如:字符串,图像等),添加完数据后,按文件菜单中的保存Resources文件即可(注:本软件使用的关键字是按 类型+你自定的名称,如何你定义一个字符串资源,如果你起的名字是'CharOne',那生成的资源文件中的关键字是'STR_CharOne')."
        HelpText = HelpText + vbCrLf + vbTab + "本程序在生成资源文件同时生成一个同名的文本类型的文件,保存所有资源文件中的关键字和值,方便你的使用. "
        Me.TextBox1.Text = HelpText
        ShowDialog()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        ' Plays whatever path the text box holds, picked or typed. An empty box skips the call,
        ' and the flag value is passed through unchanged.
        Dim WavFile As String = TBWav2.Text
        If WavFile = "" Then Exit Sub
        WinRes.PlaySound(WavFile, IntPtr.Zero, &H20001)
    End Sub

End Class
