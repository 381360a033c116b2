Imports System.IO
Imports System.Resources

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The resource-file generator's jobs, clicked through Form1 and the Form2 that it opens.
''' SID numbers the parts as Form1.IsCheck does: 1 strings, 2 images, 3 icons, 4 WAV, 5 custom.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Returns a shown Form1 after clicking MenuItem2, the new-set command, which the next test
    ''' shows is what enables the tabs and the save menus. Each test that edits rows starts here.
    ''' </summary>
    Function Opened() As Res.Form1
        Dim F As New Res.Form1
        F.Show()
        F.MenuItem2.PerformClick()
        Return F
    End Function

    ''' <summary>
    ''' The order matches SID minus one, so Lists(F)(SID - 1) is the list of that part. For example,
    ''' SID 4 gives LVWAV.
    ''' </summary>
    Function Lists(ByVal F As Res.Form1) As ListView()
        Return New ListView() {F.LVStr, F.LVImg, F.LVIcon, F.LVWAV, F.LVUDF}
    End Function

    ''' <summary>
    ''' Flattens each row into its key and then its value, so two rows give four strings. Every item
    ''' must have a second subitem, or the indexer throws.
    ''' </summary>
    Function Rows(ByVal LV As ListView) As String()
        Return LV.Items.Cast(Of ListViewItem)().SelectMany(Function(I) {I.Text, I.SubItems(1).Text}).ToArray()
    End Function

    ''' <summary>Form2's key box, value box, OK and 浏览 buttons on the page of SID.</summary>
    Function Page(ByVal D As Form, ByVal SID As Integer) As Control()
        ' Narrows the Form to Form2, so an answer given to any other dialog fails with a cast
        ' error rather than clicking the wrong controls.
        Dim E As Res.Form2 = D
        ' Row SID - 1 holds the key box, the value box, OK and the browse button. The strings page
        ' has no browse button, so its fourth entry is Nothing.
        Return New Control()() {
            New Control() {E.TBStr1, E.TBStr2, E.Button1, Nothing},
            New Control() {E.TBImg1, E.TBImg2, E.Button4, E.Button5},
            New Control() {E.TBIcon1, E.TBIcon2, E.Button8, E.Button6},
            New Control() {E.TBWav1, E.TBWav2, E.Button11, E.Button9},
            New Control() {E.TBUDF1, E.TBUDF2, E.Button15, E.Button12}}(SID - 1)
    End Function

    ''' <summary>An answer that fills Form2's page with a key and a value and confirms it.</summary>
    Function Fill(ByVal SID As Integer, ByVal Key As String, ByVal Value As String) As Action(Of Form)
        Return Sub(D)
                   ' Key is typed without its prefix; the rows later show that Form1 adds STR_,
                   ' IMG_ and the rest.
                   Dim Boxes As Control() = Page(D, SID)
                   Boxes(0).Text = Key
                   Boxes(1).Text = Value
                   CType(Boxes(2), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Answers that press 浏览, pick FileName, then confirm it under Key; Check looks at the page first.</summary>
    Function Browsed(ByVal SID As Integer, ByVal FileName As String, ByVal Key As String, ByVal Check As Action(Of Res.Form2)) As Action(Of Form)()
        ' The three answers run in turn. The first runs on Form2 and opens the file dialog. The
        ' second answers that dialog. The third runs on Form2 again once the dialog closes,
        ' because Answer only skips the form it answered last.
        Return New Action(Of Form)() {
            Sub(D) CType(Page(D, SID)(3), Button).PerformClick(),
            Sub(D) ChooseFile(D, FileName),
            Sub(D)
                ' Choosing a file must have copied its path into the value box before the page is
                ' confirmed.
                Assert.Equal(FileName, Page(D, SID)(1).Text)
                Check(D)
                Fill(SID, Key, FileName)(D)
            End Sub}
    End Function

    Sub RowClick(ByVal LV As ListView, ByVal Index As Integer)
        LV.Items(Index).Selected = True
        ' ListView has no PerformClick, so the protected OnClick is invoked by reflection. This
        ' raises Click with the row already selected, which is what Form1's preview handler reads.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(LV, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub NewSetEnablesTheMenusAndClearsEveryList()
        Using F As New Res.Form1
            F.Show()
            ' Or evaluates all four flags, so this passes only if every one of them is disabled
            ' before the new-set command.
            Assert.False(F.TabControl1.Enabled Or F.MenuItem12.Enabled Or F.MenuItem8.Enabled Or F.MenuItem9.Enabled)
            For Each LV As ListView In Lists(F)
                LV.Items.Add("STR_Old").SubItems.Add("old")
            Next
            ' The previews get images so the test can show that the new-set command clears them as
            ' well as the lists.
            F.PictureBox1.Image = New Bitmap(1, 1)
            F.PictureBox2.Image = New Bitmap(1, 1)
            F.MenuItem2.PerformClick()
            Assert.True(F.TabControl1.Enabled And F.MenuItem12.Enabled And F.MenuItem8.Enabled And F.MenuItem9.Enabled)
            Assert.All(Lists(F), Sub(LV) Assert.Empty(LV.Items))
            Assert.Null(F.PictureBox1.Image)
            Assert.Null(F.PictureBox2.Image)
        End Using
    End Sub

    <Fact>
    Public Sub StringsAreAddedFromTabAndMenuAndDeleted()
        Using F As Res.Form1 = Opened()
            Answer(AddressOf F.Button3.PerformClick, Fill(1, "One", "1"))
            F.TabControl1.SelectedTab = F.TP5
            ' Adding from the menu while the custom tab is showing must switch to the strings tab,
            ' as the next assertion checks.
            Answer(AddressOf F.MenuItem13.PerformClick, Fill(1, "Two", "2"))
            Assert.Same(F.TP1, F.TabControl1.SelectedTab)
            Assert.Equal({"STR_One", "1", "STR_Two", "2"}, Rows(F.LVStr))
            F.LVStr.Items(0).Selected = True
            F.Button1.PerformClick()
            Assert.Equal({"STR_Two", "2"}, Rows(F.LVStr))
        End Using
    End Sub

    <Theory>
    <InlineData(2, ".png", "IMG_")>
    <InlineData(3, ".ico", "ICN_")>
    Public Sub PicturesAreBrowsedPreviewedAddedAndDeleted(ByVal SID As Integer, ByVal Ext As String, ByVal Prefix As String)
        Using F As Res.Form1 = Opened()
            Dim Pic As String = NewFile(Ext)
            Dim LV As ListView = Lists(F)(SID - 1)
            F.TabControl1.SelectedIndex = SID - 1
            ' The arrays are indexed by SID - 2 because this theory runs only for SID 2 and 3. The
            ' check proves Form2 previews the browsed picture before it is confirmed.
            Answer(AddressOf {F.Button6, F.Button9}(SID - 2).PerformClick,
                   Browsed(SID, Pic, "One", Sub(D) Assert.NotNull({D.PBImg, D.PBIcon}(SID - 2).Image)))
            F.TabControl1.SelectedIndex = 0
            Answer(AddressOf {F.MenuItem14, F.MenuItem15}(SID - 2).PerformClick, Fill(SID, "Two", Pic))
            Assert.Equal(SID - 1, F.TabControl1.SelectedIndex)
            Assert.Equal({Prefix & "One", Pic, Prefix & "Two", Pic}, Rows(LV))
            Dim Preview As PictureBox = {F.PictureBox1, F.PictureBox2}(SID - 2)
            ' Selecting and clicking row 1 loads its file into the preview, so its size must match
            ' the file's. Delete then removes that same selected row.
            RowClick(LV, 1)
            Assert.Equal(Image.FromFile(Pic).Size, Preview.Image.Size)
            Dim Delete As Button = {F.Button5, F.Button8}(SID - 2)
            Delete.PerformClick()
            Assert.Equal({Prefix & "One", Pic}, Rows(LV))
        End Using
    End Sub

    <Fact>
    Public Sub SoundsAreBrowsedPlayedAddedAndDeleted()
        Using F As Res.Form1 = Opened()
            Dim Wav As String = NewFile(".wav")
            F.TabControl1.SelectedTab = F.TP4
            ' StdErr wraps the whole exchange, so the only output is the single play from Form2's
            ' Button13. Browsing and confirming play nothing.
            Dim Played As String = StdErr(Sub() Answer(AddressOf F.Button12.PerformClick, Browsed(4, Wav, "One", Sub(D) D.Button13.PerformClick())))
            Assert.Equal("PlaySound: " & Wav & vbLf, Played)
            Answer(AddressOf F.MenuItem16.PerformClick, Fill(4, "Two", Wav))
            Assert.Equal({"WAV_One", Wav, "WAV_Two", Wav}, Rows(F.LVWAV))
            F.LVWAV.Items(1).Selected = True
            ' With row 1 selected, Form1's play button must write the same one line for that row's
            ' file.
            Assert.Equal("PlaySound: " & Wav & vbLf, StdErr(AddressOf F.Button13.PerformClick))
            F.Button11.PerformClick()
            Assert.Equal({"WAV_One", Wav}, Rows(F.LVWAV))
        End Using
    End Sub

    <Fact>
    Public Sub CustomDataIsBrowsedAddedAndDeleted()
        Using F As Res.Form1 = Opened()
            Dim Data As String = NewFile(".bin")
            F.TabControl1.SelectedTab = F.TP5
            ' The custom page has no preview, so the check does nothing.
            Answer(AddressOf F.Button17.PerformClick, Browsed(5, Data, "One", Sub(D) Return))
            Answer(AddressOf F.MenuItem17.PerformClick, Fill(5, "Two", Data))
            Assert.Equal({"UDF_One", Data, "UDF_Two", Data}, Rows(F.LVUDF))
            F.LVUDF.Items(0).Selected = True
            F.Button16.PerformClick()
            Assert.Equal({"UDF_Two", Data}, Rows(F.LVUDF))
        End Using
    End Sub

    <Theory>
    <InlineData(1, "STR_")>
    <InlineData(2, "IMG_")>
    <InlineData(3, "ICN_")>
    <InlineData(4, "WAV_")>
    <InlineData(5, "UDF_")>
    Public Sub EditKeepsItsOwnKeyAndRefusesAnotherRowsKey(ByVal SID As Integer, ByVal Prefix As String)
        Using F As Res.Form1 = Opened()
            Dim LV As ListView = Lists(F)(SID - 1)
            Dim Edit As Button = {F.Button2, F.Button4, F.Button7, F.Button10, F.Button15}(SID - 1)
            LV.Items.Add(Prefix & "A").SubItems.Add("a")
            LV.Items.Add(Prefix & "B").SubItems.Add("b")
            F.TabControl1.SelectedIndex = SID - 1
            LV.Items(0).Selected = True
            Dim Shown As String = Nothing
            ' Shown records what Form2 was filled with. "A=a" means the key box holds the key
            ' without its prefix. Renaming to "a" is accepted because it is the row's own key.
            Answer(AddressOf Edit.PerformClick, Sub(D)
                                                    Shown = Page(D, SID)(0).Text & "=" & Page(D, SID)(1).Text
                                                    Fill(SID, "a", "new")(D)
                                                End Sub)
            Assert.Equal("A=a", Shown)
            Assert.Equal({Prefix & "a", "new", Prefix & "B", "b"}, Rows(LV))
            Dim Said As New List(Of String)
            ' Since Answer fails on any form left without an answer, no dialog may still be open
            ' after the message box when another row's key is refused.
            Answer(AddressOf Edit.PerformClick, Fill(SID, "B", "other"), Message(Said))
            Assert.Equal({"错误:有相同的关键字"}, Said)
            Assert.Equal({Prefix & "a", "new", Prefix & "B", "b"}, Rows(LV))
        End Using
    End Sub

    <Fact>
    Public Sub ImageKeyRenamedInPlaceKeepsItsPrefixAndRefusesAnotherRowsKey()
        Using F As Res.Form1 = Opened()
            F.LVImg.Items.Add("IMG_A").SubItems.Add("a")
            F.LVImg.Items.Add("IMG_B").SubItems.Add("b")
            Dim Said As New List(Of String)
            Dim Undone As New List(Of Boolean)
            For Each Label As String In {"IMG_a", "A", "IMG_b", "IMG_C"}
                Dim E As New LabelEditEventArgs(0, Label)
                ' OnAfterLabelEdit is protected. It is invoked for item 0 with the typed label,
                ' and the handler signals a refusal through E.CancelEdit.
                Dim Rename As Action = Sub() GetType(ListView).GetMethod("OnAfterLabelEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.LVImg, {E})
                ' Answer with no answers still fails if any modal form appears, so only the
                ' "IMG_b" label may show a message. "A" is undone silently because it lacks the
                ' prefix.
                If Label = "IMG_b" Then Answer(Rename, Message(Said)) Else Answer(Rename)
                Undone.Add(E.CancelEdit)
            Next
            Assert.Equal({False, True, True, False}, Undone)
            Assert.Equal({"错误:有相同的关键字"}, Said)
        End Using
    End Sub

    <Fact>
    Public Sub RefusalsLeaveTheListAsItWas()
        Using F As Res.Form1 = Opened()
            F.LVStr.Items.Add("STR_One").SubItems.Add("1")
            Dim Said As New List(Of String)
            ' Empty content keeps Form2 open, so the next Fill retries on the same dialog. BB1
            ' then dismisses it after the second refusal.
            Answer(AddressOf F.Button3.PerformClick, Fill(1, "Two", ""), Message(Said), Fill(1, "", "2"), Message(Said),
                   Sub(D) CType(D, Res.Form2).BB1.PerformClick())
            Answer(AddressOf F.Button3.PerformClick, Fill(1, "One", "x"), Message(Said))
            ' The resource writers take names that differ only in case for the same name.
            Answer(AddressOf F.Button3.PerformClick, Fill(1, "ONE", "x"), Message(Said))
            ' Edit and delete with no row selected only show a message and open no Form2.
            Answer(AddressOf F.Button2.PerformClick, Message(Said))
            Answer(AddressOf F.Button1.PerformClick, Message(Said))
            Assert.Equal({"内容不可为空!", "内容不可为空!", "错误:有相同的关键字", "错误:有相同的关键字", "请先选择指定行!", "请先选择指定行!"}, Said)
            Assert.Equal({"STR_One", "1"}, Rows(F.LVStr))
        End Using
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub SaveWritesEveryRowAndItsListing(ByVal XML As Boolean)
        Using F As Res.Form1 = Opened()
            Dim Files As String() = {NewFile(".png"), NewFile(".ico"), NewFile(".wav"), NewFile(".bin")}
            F.LVStr.Items.Add("STR_One").SubItems.Add("1")
            For I As Integer = 0 To 3
                ' I + 1 skips the strings list, and the prefix array lines up with it, so Files(0)
                ' becomes IMG_One, and so on up to UDF_One.
                Lists(F)(I + 1).Items.Add({"IMG_", "ICN_", "WAV_", "UDF_"}(I) & "One").SubItems.Add(Files(I))
            Next
            ' The output goes beside the PNG in its own new temporary folder. The listing is
            ' expected at the same path with a .txt extension.
            Dim Fn As String = Path.Combine(Path.GetDirectoryName(Files(0)), If(XML, "out.resx", "out.resources"))
            Dim Save As MenuItem = If(XML, F.MenuItem9, F.MenuItem8)
            Dim Said As New List(Of String)
            ' The save dialog comes first, then the completion message.
            Answer(AddressOf Save.PerformClick, Sub(D) ChooseFile(D, Fn), Message(Said))
            Assert.Equal({"资源文件已经生成!"}, Said)
            Dim Read As New Dictionary(Of String, Object)
            ' Both readers yield DictionaryEntry pairs, so one loop serves the binary and XML
            ' formats. Read.Add would throw on a repeated key.
            Using R As IResourceReader = If(XML, New ResXResourceReader(Fn), New ResourceReader(Fn))
                For Each E As DictionaryEntry In R
                    Read.Add(E.Key, E.Value)
                Next
            End Using
            Assert.Equal(5, Read.Count)
            Assert.Equal("1", Read("STR_One"))
            ' Images and icons come back as Image objects whose sizes match what NewFile drew: 4
            ' by 3 and 16 by 16. WAV and custom data come back as byte arrays equal to the files.
            Assert.Equal(New Size(4, 3), CType(Read("IMG_One"), Image).Size)
            Assert.Equal(New Size(16, 16), CType(Read("ICN_One"), Image).Size)
            Assert.Equal(File.ReadAllBytes(Files(2)), Read("WAV_One"))
            Assert.Equal(File.ReadAllBytes(Files(3)), Read("UDF_One"))
            ' The listing has one header per part in SID order, each followed by its rows.
            Assert.Equal({"字符串资源:", "Key=STR_One  ***  Value=1",
                          "图像资源:", "Key=IMG_One  ***  Value=" & Files(0),
                          "图标资源:", "Key=ICN_One  ***  Value=" & Files(1),
                          "声音(WAV)资源:", "Key=WAV_One  ***  Value=" & Files(2),
                          "自定义资源:", "Key=UDF_One  ***  Value=" & Files(3)}, File.ReadAllLines(Path.ChangeExtension(Fn, ".txt")))
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsTheHelpText()
        Using F As Res.Form1 = Opened()
            Dim Shown As String = Nothing
            Answer(AddressOf F.MenuItem19.PerformClick, Sub(D)
                                                            ' The help is shown in a Form2, with its text in
                                                            ' TextBox1 and Button2 closing it.
                                                            Shown = CType(D, Res.Form2).TextBox1.Text
                                                            CType(D, Res.Form2).Button2.PerformClick()
                                                        End Sub)
            Assert.Contains("'STR_CharOne'", Shown)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAndCloses()
        Using F As Res.Form1 = Opened()
            ' After Button1 closes the about form, no instance of it may remain open.
            Answer(AddressOf F.MenuItem21.PerformClick, Sub(D) CType(D, Res.about).Button1.PerformClick())
            Assert.Empty(Application.OpenForms.OfType(Of Res.about)())
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        ' Not in a Using block, because Exit disposes the form itself, as the next assertion
        ' checks.
        Dim F As New Res.Form1
        F.Show()
        F.MenuItem11.PerformClick()
        Assert.True(F.IsDisposed)
        ' Takes the quit message of Application.Exit, which would end the next test's dialog.
        Application.DoEvents()
    End Sub

End Class
