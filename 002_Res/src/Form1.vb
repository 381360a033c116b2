' Edits five keyed lists of entries (strings, image files, icon files, WAV files and files of any
' type) and compiles them into a binary .resources or XML .resx file. Each list keeps a key in its
' first column and a value or file path in its second. Add and edit handlers get both from a Form2
' dialog through ShowDD, RKey and RValue, and refuse a key that IsCheck finds already in the same
' list. WriteRES reads every list, writes a readable .txt listing beside the output, then loads
' the files the paths name and passes them to the chosen resource writer. Clicking an image or
' icon row previews its file, and the WAV list can play one.
Imports System.IO
Imports System.Resources

''' <summary>
''' The five ListViews are where all entries live until WriteRES reads them, so clearing or removing
''' rows changes what the next save writes.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' InitializeComponent creates the lists, buttons and menus that every handler below uses, so
    ''' it must run before the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Entry point. STAThread puts the UI thread in a single-threaded apartment, which Windows
    ''' Forms needs for common dialogs such as SFD. Application.Run returns when this form closes.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        Application.Run(New Form1)
    End Sub

#Region " 初始化函数 "
    ''' <summary>
    ''' Returns True when TStr is free to use as a key in the list chosen by SID (1 Str, 2 Img, 3
    ''' Icon, 4 WAV, 5 UDF) and False when some row already holds it. An empty list gives True. SID
    ''' must be 1 to 5, because any other value leaves LV unset and the Count access fails.
    ''' </summary>
    Function IsCheck(ByVal SID As Integer, ByVal TStr As String) As Boolean
        Dim TCheck As Boolean = True
        Dim TKey As String
        Dim LV As ListView
        Select Case SID
            Case 1 : LV = Me.LVStr
            Case 2 : LV = Me.LVImg
            Case 3 : LV = Me.LVIcon
            Case 4 : LV = Me.LVWAV
            Case 5 : LV = Me.LVUDF
        End Select
        If LV.Items.Count > 0 Then
            ' The whole list is scanned with no early exit. The match on column 0 ignores case, as
            ' the resource writers do when they refuse a repeated name.
            For I As Integer = 0 To LV.Items.Count - 1 Step 1
                TKey = LV.Items(I).Text
                If String.Equals(TKey, TStr, StringComparison.OrdinalIgnoreCase) Then
                    TCheck = False
                End If
            Next
        End If
        Return TCheck
    End Function

#End Region

#Region "添加资源"

    ''' <summary>
    ''' Adds a string entry. An empty RKey ends the handler with no change. A key already in LVStr,
    ''' matched without case, is refused, so WriteRES never meets a repeated key from this list.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowStr)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(1, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        ' Items.Add returns the new row, and the value goes in as its second column.
        LVI = LVStr.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
    End Sub
#End Region

#Region "Part1 字符串"

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Dim AboutForm As New about
        AboutForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes every selected string row, or shows an error when nothing is selected. No other copy
    ''' of the entry is kept, so a removed row is gone from the next save.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If LVStr.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        For Each LVI In LVStr.SelectedItems
            LVStr.Items.Remove(LVI)
        Next
    End Sub

    ''' <summary>
    ''' Edits only the first selected row, even when several are selected. The key box gets the key
    ''' without its first four characters, while RKey is later compared with the full stored key, so
    ''' keys are expected to be at least four characters long.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim TStr1, TStr2 As String
        If LVStr.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim F2 As New Form2
        F2.TBStr1.Text = LVStr.SelectedItems(0).Text.Substring(4)
        F2.TBStr2.Text = LVStr.SelectedItems(0).SubItems(1).Text
        F2.ShowDD(Form2.SRD.ShowStr)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        ' IsCheck alone would refuse an unchanged key, because it finds the row being edited.
        ' Example: row "Key1" returned as "KEY1" passes the first test as equal and skips IsCheck.
        ' Returned as "Key2" while another row holds "key2", it fails both tests and is refused.
        If Not String.Equals(TStr1, LVStr.SelectedItems(0).Text, StringComparison.OrdinalIgnoreCase) AndAlso Not IsCheck(1, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' This is reached when the key is unchanged but for case or matches no other row. The row is
        ' updated in place and keeps its position.
        LVStr.SelectedItems(0).Text = TStr1
        LVStr.SelectedItems(0).SubItems(1).Text = TStr2
    End Sub
#End Region

#Region "Part2 图像"

    ''' <summary>
    ''' Same flow as Button3_Click, for LVImg with the image dialog.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowImg)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(2, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVImg.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
    End Sub

    ''' <summary>
    ''' Image counterpart of Button2_Click, with the same four-character cut and the same duplicate
    ''' rule.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim TStr1, TStr2 As String
        If LVImg.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim F2 As New Form2
        F2.TBImg1.Text = LVImg.SelectedItems(0).Text.Substring(4)
        F2.TBImg2.Text = LVImg.SelectedItems(0).SubItems(1).Text
        F2.ShowDD(Form2.SRD.ShowImg)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not String.Equals(TStr1, LVImg.SelectedItems(0).Text, StringComparison.OrdinalIgnoreCase) AndAlso Not IsCheck(2, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        LVImg.SelectedItems(0).Text = TStr1
        LVImg.SelectedItems(0).SubItems(1).Text = TStr2
    End Sub

    ''' <summary>
    ''' Deletes the selected image rows. The preview in PictureBox1 is left as it is.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If LVImg.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        For Each LVI In LVImg.SelectedItems
            LVImg.Items.Remove(LVI)
        Next
    End Sub
#End Region

#Region "Part3 图标"

    ''' <summary>
    ''' Icon counterpart of Button6_Click. WriteRES later opens these paths with Image.FromFile, so
    ''' they must name files that GDI+ can read.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowIcon)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(3, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVIcon.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
    End Sub

    ''' <summary>
    ''' Icon counterpart of Button2_Click.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim TStr1, TStr2 As String
        If LVIcon.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim F2 As New Form2
        F2.TBIcon1.Text = LVIcon.SelectedItems(0).Text.Substring(4)
        F2.TBIcon2.Text = LVIcon.SelectedItems(0).SubItems(1).Text
        F2.ShowDD(Form2.SRD.ShowIcon)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not String.Equals(TStr1, LVIcon.SelectedItems(0).Text, StringComparison.OrdinalIgnoreCase) AndAlso Not IsCheck(3, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        LVIcon.SelectedItems(0).Text = TStr1
        LVIcon.SelectedItems(0).SubItems(1).Text = TStr2
    End Sub

    ''' <summary>
    ''' Deletes the selected icon rows. PictureBox2 keeps its current preview.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If LVIcon.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        For Each LVI In LVIcon.SelectedItems
            LVIcon.Items.Remove(LVI)
        Next
    End Sub


#End Region

#Region "Part4 声音"

#Region "添加资源"
    ''' <summary>
    ''' Adds a WAV row. WriteRES reads the whole file at this path as bytes, so the file must still
    ''' exist at save time.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowWav)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(4, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVWAV.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
    End Sub
#End Region

#Region "编辑(定位),删除"
    ''' <summary>
    ''' WAV counterpart of Button2_Click.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim TStr1, TStr2 As String
        If LVWAV.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim F2 As New Form2
        F2.TBWav1.Text = LVWAV.SelectedItems(0).Text.Substring(4)
        F2.TBWav2.Text = LVWAV.SelectedItems(0).SubItems(1).Text
        F2.ShowDD(Form2.SRD.ShowWav)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not String.Equals(TStr1, LVWAV.SelectedItems(0).Text, StringComparison.OrdinalIgnoreCase) AndAlso Not IsCheck(4, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        LVWAV.SelectedItems(0).Text = TStr1
        LVWAV.SelectedItems(0).SubItems(1).Text = TStr2
    End Sub

    ''' <summary>
    ''' Deletes the selected WAV rows.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If LVWAV.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        For Each LVI In LVWAV.SelectedItems
            LVWAV.Items.Remove(LVI)
        Next
    End Sub
#End Region

#End Region

#Region "Part5 自定义数据"

#Region "添加资源"
    ''' <summary>
    ''' Adds a row for a file of any type. WriteRES stores its raw bytes under the key.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowUDF)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(5, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVUDF.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
    End Sub
#End Region

#Region "编辑(定位),删除"
    ''' <summary>
    ''' Custom-file counterpart of Button2_Click.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim TStr1, TStr2 As String
        If LVUDF.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim F2 As New Form2
        F2.TBUDF1.Text = LVUDF.SelectedItems(0).Text.Substring(4)
        F2.TBUDF2.Text = LVUDF.SelectedItems(0).SubItems(1).Text
        F2.ShowDD(Form2.SRD.ShowUDF)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not String.Equals(TStr1, LVUDF.SelectedItems(0).Text, StringComparison.OrdinalIgnoreCase) AndAlso Not IsCheck(5, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        LVUDF.SelectedItems(0).Text = TStr1
        LVUDF.SelectedItems(0).SubItems(1).Text = TStr2
    End Sub

    ''' <summary>
    ''' Deletes the selected custom-file rows.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If LVUDF.SelectedItems.Count < 1 Then
            MsgBox("请先选择指定行!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        For Each LVI In LVUDF.SelectedItems
            LVUDF.Items.Remove(LVI)
        Next
    End Sub
#End Region

#End Region

#Region "菜单和工具栏"

    ''' <summary>
    ''' Previews the clicked image by loading the path in column 1 from disk on each click. The new
    ''' image is set before the old one is disposed, so the PictureBox never holds a disposed image.
    ''' Disposing also releases the old file, which Image.FromFile keeps open while the Image lives.
    ''' </summary>
    Private Sub LVImg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVImg.Click
        Dim IMGFile As String = LVImg.SelectedItems(0).SubItems(1).Text
        Dim OldImg As System.Drawing.Image = Me.PictureBox1.Image
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(IMGFile)
        If Not OldImg Is Nothing Then OldImg.Dispose()
    End Sub

    ''' <summary>
    ''' LVImg alone lets a key be renamed in place. The new key keeps the IMG_ prefix, which the
    ''' edit button cuts off and which keeps it apart from the other lists, and must match no other
    ''' row, as an edit through Button4 must. Otherwise the rename is undone.
    ''' </summary>
    Private Sub LVImg_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles LVImg.AfterLabelEdit
        ' Label is Nothing when the edit is cancelled or the text is left unchanged, so there is
        ' nothing to check.
        If e.Label Is Nothing Then Exit Sub
        ' StartsWith here is case-sensitive, so a label such as "img_x" is refused.
        If Not e.Label.StartsWith("IMG_") Then
            e.CancelEdit = True
        ElseIf Not String.Equals(e.Label, LVImg.Items(e.Item).Text, StringComparison.OrdinalIgnoreCase) AndAlso Not IsCheck(2, e.Label) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            e.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Same preview as LVImg_Click for icon files, shown in PictureBox2, with the old image
    ''' disposed after the swap.
    ''' </summary>
    Private Sub LVIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVIcon.Click
        Dim IMGFile As String = LVIcon.SelectedItems(0).SubItems(1).Text
        Dim OldImg As System.Drawing.Image = Me.PictureBox2.Image
        Me.PictureBox2.Image = System.Drawing.Image.FromFile(IMGFile)
        If Not OldImg Is Nothing Then OldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Starts a new document. It enables the tab control, empties every list and both previews, and
    ''' enables MenuItem12 and the two save items, MenuItem8 and MenuItem9.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.TabControl1.Enabled = True
        Me.LVStr.Items.Clear()
        Me.LVImg.Items.Clear()
        Me.LVIcon.Items.Clear()
        Me.LVWAV.Items.Clear()
        Me.LVUDF.Items.Clear()
        PictureBox1.Image = Nothing
        PictureBox2.Image = Nothing
        Me.MenuItem12.Enabled = True
        Me.MenuItem8.Enabled = True
        Me.MenuItem9.Enabled = True
    End Sub

    ''' <summary>
    ''' Menu route to adding a string, with the same checks as Button3_Click. On success it also
    ''' switches to tab TP1 so the new row is in view.
    ''' </summary>
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowStr)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(1, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVStr.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
        TabControl1.SelectedTab = TP1
    End Sub

    ''' <summary>
    ''' Image counterpart of MenuItem13_Click, ending on TP2.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowImg)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(2, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVImg.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
        TabControl1.SelectedTab = TP2
    End Sub

    ''' <summary>
    ''' Icon counterpart of MenuItem13_Click, ending on TP3.
    ''' </summary>
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowIcon)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(3, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVIcon.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
        TabControl1.SelectedTab = TP3
    End Sub

    ''' <summary>
    ''' WAV counterpart of MenuItem13_Click, ending on TP4.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowWav)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(4, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVWAV.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
        TabControl1.SelectedTab = TP4
    End Sub

    ''' <summary>
    ''' Custom-file counterpart of MenuItem13_Click, ending on TP5.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Dim TStr1, TStr2 As String
        Dim F2 As New Form2
        F2.ShowDD(Form2.SRD.ShowUDF)
        TStr1 = F2.RKey
        TStr2 = F2.RValue
        If TStr1 = "" Then Exit Sub
        If Not IsCheck(5, TStr1) Then
            MsgBox("错误:有相同的关键字", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim LVI As ListViewItem
        LVI = LVUDF.Items.Add(TStr1)
        LVI.SubItems.Add(TStr2)
        TabControl1.SelectedTab = TP5
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Dim F2 As New Form2
        F2.ShowHelp()
    End Sub

#Region "播放WAV"
    ''' <summary>
    ''' Plays the file path of the first selected row. With no selection or an empty path it returns
    ''' quietly, unlike the edit buttons, which show an error.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If LVWAV.SelectedItems.Count < 1 Then Exit Sub
        Dim WavFile As String = LVWAV.SelectedItems(0).SubItems(1).Text
        If WavFile = "" Then Exit Sub
        WinRes.PlaySound(WavFile, System.IntPtr.Zero, &H20001)  '播放并不关闭，异步方式
    End Sub
#End Region

#Region "保存"

    ''' <summary>
    ''' Saves as binary .resources. FileName is reset first, so a cancelled dialog leaves it empty
    ''' and the handler exits before WriteRES. The ShowDialog result itself is not checked.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        SFD.Filter = "资源文件(*.resources)|*.resources"
        SFD.FileName = ""
        SFD.ShowDialog()
        Dim FileName As String = SFD.FileName
        If FileName = "" Then Exit Sub
        WriteRES(FileName)
        MsgBox("资源文件已经生成!")
    End Sub

#Region "生成资源文件"
    ''' <summary>
    ''' Builds the resource file Fn and, next to it, a .txt listing of every key and value. It first
    ''' copies each list into its own Hashtable while writing the listing, and closes the listing.
    ''' It then adds each table's entries to the writer: strings as text, images and icons as loaded
    ''' images, WAV and custom files as byte arrays. IsXML picks ResXResourceWriter over
    ''' ResourceWriter, and the output is complete only after Close at the end.
    ''' </summary>
    Sub WriteRES(ByVal Fn As String, Optional ByVal IsXML As Boolean = False)
        Dim LVI As ListViewItem
        Dim HTStr As New Hashtable
        Dim HTImg As New Hashtable
        Dim HTIcon As New Hashtable
        Dim HTWav As New Hashtable
        Dim HTUDF As New Hashtable
        Dim TStr As String
        ' The listing name replaces everything from the last dot. For "D:\out\app.resources", Ind
        ' is 10 and the listing is "D:\out\app.txt". Fn must contain a dot, or Substring gets -1
        ' and throws.
        Dim Ind As Integer = Fn.LastIndexOf(".")
        Dim TxtFn As String = Fn.Substring(0, Ind) & ".txt"
        ' StreamWriter creates the listing file or overwrites an existing one.
        Dim TextObj As New StreamWriter(TxtFn)
        ' Held as Object so that one variable serves both writer types. AddResource and Close are
        ' then bound at run time.
        Dim objResourceWriter As Object
        If IsXML = False Then  '普通函数
            objResourceWriter = New ResourceWriter(Fn)
        Else  'Xml格式ResX文件
            objResourceWriter = New ResXResourceWriter(Fn)
        End If
        ' There are two sets of reader variables, one for custom files and one for WAV files, and
        ' each set is reassigned for every file.
        Dim UdfData As Byte()   '临时二进制文件
        Dim bufLen As Long      '临时二进制文件 长度
        Dim bStream As BinaryReader
        Dim fStream As FileStream
        Dim WavData As Byte()   '临时二进制文件
        Dim bufLen1 As Long      '临时二进制文件 长度
        Dim bStream1 As BinaryReader
        Dim fStream1 As FileStream
        '第一步：开始写入字符串资源
        If LVStr.Items.Count > 0 Then
            ' A heading is written only for a non-empty list, so the listing has one section per
            ' list that has rows.
            TextObj.WriteLine("字符串资源:")
            For Each LVI In LVStr.Items
                ' Hashtable.Add throws on a repeated key. IsCheck keeps keys unique within one
                ' list, and each list's own prefix keeps them apart from the other lists.
                HTStr.Add(LVI.SubItems(0).Text, LVI.SubItems(1).Text)
                ' Listing line example: key Hello with value World gives "Key=Hello  ***
                ' Value=World".
                TStr = "Key=" & LVI.SubItems(0).Text & "  ***  Value=" & LVI.SubItems(1).Text
                TextObj.WriteLine(TStr)
            Next
        End If
        '第二步：开始写入图像资源
        If LVImg.Items.Count > 0 Then
            TextObj.WriteLine("图像资源:")
            For Each LVI In LVImg.Items
                ' From here on the value is a file path, and the listing records the path, not the
                ' file's contents.
                HTImg.Add(LVI.SubItems(0).Text, LVI.SubItems(1).Text)
                TStr = "Key=" & LVI.SubItems(0).Text & "  ***  Value=" & LVI.SubItems(1).Text
                TextObj.WriteLine(TStr)
            Next
        End If
        '第三步：开始写入图标资源
        If LVIcon.Items.Count > 0 Then
            TextObj.WriteLine("图标资源:")
            For Each LVI In LVIcon.Items
                HTIcon.Add(LVI.SubItems(0).Text, LVI.SubItems(1).Text)
                TStr = "Key=" & LVI.SubItems(0).Text & "  ***  Value=" & LVI.SubItems(1).Text
                TextObj.WriteLine(TStr)
            Next
        End If

        '第四步：开始写入声音(WAV)资源
        If LVWAV.Items.Count > 0 Then
            TextObj.WriteLine("声音(WAV)资源:")
            For Each LVI In LVWAV.Items
                HTWav.Add(LVI.SubItems(0).Text, LVI.SubItems(1).Text)
                TStr = "Key=" & LVI.SubItems(0).Text & "  ***  Value=" & LVI.SubItems(1).Text
                TextObj.WriteLine(TStr)
            Next
        End If
        '第五步：开始写入自定义文件资源
        If LVUDF.Items.Count > 0 Then
            TextObj.WriteLine("自定义资源:")
            For Each LVI In LVUDF.Items
                HTUDF.Add(LVI.SubItems(0).Text, LVI.SubItems(1).Text)
                TStr = "Key=" & LVI.SubItems(0).Text & "  ***  Value=" & LVI.SubItems(1).Text
                TextObj.WriteLine(TStr)
            Next
        End If
        '第六步：关闭TXT文件
        TextObj.Close()
        '第七步：将字符串资源添加到资源文件
        If HTStr.Count > 0 Then
            Dim StrKey As String
            For Each StrKey In HTStr.Keys
                ' Hashtable enumeration does not follow row order, so entries reach the writer in
                ' hash order. Late binding picks the overload from the runtime type, so these
                ' Object-typed values reach the string overload.
                objResourceWriter.AddResource(StrKey, HTStr.Item(StrKey))
            Next
        End If
        '第八步：将图像资源添加到资源文件
        If HTImg.Count > 0 Then
            Dim StrKey As String
            For Each StrKey In HTImg.Keys
                ' The writer serializes the loaded Image. The file must exist and be readable by
                ' GDI+ at save time, or FromFile throws and the save stops there.
                objResourceWriter.AddResource(StrKey, System.Drawing.Image.FromFile(HTImg.Item(StrKey)))
            Next
        End If

        '第九步：将图标资源添加到资源文件
        If HTIcon.Count > 0 Then
            Dim StrKey As String
            For Each StrKey In HTIcon.Keys
                ' Icon files also go through Image.FromFile, so readers of the resource get an
                ' Image, not an Icon. It is stored as a Bitmap copy, which a .resx can hold.
                objResourceWriter.AddResource(StrKey, New System.Drawing.Bitmap(System.Drawing.Image.FromFile(HTIcon.Item(StrKey))))
            Next
        End If

        '第十步：将声音(WAV)资源添加到资源文件
        If HTWav.Count > 0 Then
            Dim StrKey As String
            For Each StrKey In HTWav.Keys
                ' Reads the whole WAV file into memory. FileLen gives its size in bytes and CInt
                ' narrows it, so a file over Integer.MaxValue bytes overflows. A 44,100-byte file
                ' yields a 44,100-element array.
                fStream1 = New FileStream(HTWav.Item(StrKey), FileMode.Open, FileAccess.Read)
                bStream1 = New BinaryReader(fStream1)
                bufLen1 = FileLen(HTWav.Item(StrKey))
                WavData = bStream1.ReadBytes(CInt(bufLen1))
                ' Closing the BinaryReader also closes fStream1, which releases the file before
                ' the next one is opened.
                bStream1.Close()
                ' Stored as a byte-array resource, so a reader gets Byte() back rather than a
                ' sound object.
                objResourceWriter.AddResource(StrKey, WavData)
            Next
        End If
        '第十一步：将自定义文件添加到资源文件
        If HTUDF.Count > 0 Then
            Dim StrKey As String
            For Each StrKey In HTUDF.Keys
                ' Same whole-file byte read as the WAV step, for files of any type.
                fStream = New FileStream(HTUDF.Item(StrKey), FileMode.Open, FileAccess.Read)
                bStream = New BinaryReader(fStream)
                bufLen = FileLen(HTUDF.Item(StrKey))
                UdfData = bStream.ReadBytes(CInt(bufLen))
                bStream.Close()
                objResourceWriter.AddResource(StrKey, UdfData)
            Next
        End If
        '第十二步：关闭资源文件
        objResourceWriter.Close()
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Close ends the form that Application.Run is running, and Exit then closes any other open
    ''' forms and ends the message loop.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Me.Close()
        Application.Exit()
    End Sub

#Region "生成XML"
    ''' <summary>
    ''' Saves as XML .resx through the same WriteRES path with IsXML True. The .txt listing is
    ''' written beside it as it is for the binary save.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        SFD.Filter = "资源文件(*.ResX)|*.resx"
        SFD.FileName = ""
        SFD.ShowDialog()
        Dim FileName As String = SFD.FileName
        If FileName = "" Then Exit Sub
        WriteRES(FileName, True)
        MsgBox("资源文件已经生成!")
    End Sub
#End Region

#End Region
End Class
