''' <summary>
''' Checks that the main form takes its layout, texts and menu visibility from setting entries
''' written before it starts, and that those settings survive a save and reload. WriteSetting takes
''' pairs of index and value and returns the saved settings object, which the second test compares
''' against what a fresh `Global.SQLConvert.XML` reads back with Load.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowFollowsSetting()
        ' Entries 7 and 8 give the location and 0 and 1 the size. Entries 5, 4, 2 and 3 give the
        ' button's x, y, width and height, hence the rectangle (9, 7, 50, 25).
        WriteSetting(0, "120", 1, "90", 2, "50", 3, "25", 4, "7", 5, "9", 7, "210", 8, "160",
                     14, "↓GO", 17, "1", 18, "0", 35, "0", 45, "Run")
        Dim f = StartForm()
        Try
            Assert.Equal(New Drawing.Point(210, 160), f.Location)
            Assert.Equal(New Drawing.Size(120, 90), f.Size)
            Assert.Equal(New Drawing.Rectangle(9, 7, 50, 25), f.btnStart.Bounds)
            Assert.Equal("Run", f.btnStart.Text)
            Assert.Equal("↓GO", f.ctmsStrSql04.Text)
            Assert.True(f.ctmsAddStrSel.Available)
            Assert.False(f.ctmsAppend.Available)
            Assert.False(f.ctmsEnd.Available)
            Assert.True(f.ctmsOption.Available)
            ' Opacity is compared to two decimal places.
            Assert.Equal(0.8, f.Opacity, 2)
            ' tray and back
            f.ctmsTask.PerformClick()
            Assert.False(f.Visible)
            Assert.True(f.Nfi.Visible)
            Assert.Equal("ウィンドウの表示", f.ctmsTask.Text)
            f.ctmsTask.PerformClick()
            Assert.True(f.Visible)
            Assert.Equal("タスクトレイに移動(&M)", f.ctmsTask.Text)
        Finally
            ' Closing in Finally means a failed assertion does not leave the form open.
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveThenLoadKeepsAllSettings()
        Dim saved = WriteSetting(9, "a ""[SQL文]""", 51, "-- 全角", 87, "1")
        Dim loaded As New Global.SQLConvert.XML
        loaded.Load()
        ' Load always yields all 88 entries, although only three were written explicitly.
        Assert.Equal(88, loaded._SettingALL.Length)
        Assert.Equal(saved._SettingALL, loaded._SettingALL)
        Assert.Equal("-- 全角", loaded(51))
        ' a file that another program holds open for reading is read as well
        Using IO.File.OpenRead(SettingFile)
            loaded.Load()
        End Using
        Assert.Equal(saved._SettingALL, loaded._SettingALL)
        ' a short file keeps its entries, the rest gets the defaults
        Dim few As New Global.SQLConvert.XML With {._SettingALL = {"120", "90"}}
        few.Save()
        loaded.Load()
        ' Entries missing from the two-entry file come back as defaults, such as "69" for entry 2
        ' and "実行" for entry 45, which is the button text checked in the formatting tests.
        Assert.Equal({"120", "90", "69"}, {loaded(0), loaded(1), loaded(2)})
        Assert.Equal("0", loaded(12))
        Assert.Equal("実行", loaded(45))
    End Sub
End Class
