''' <summary>
''' Builds the splash and main windows the way the application framework does at startup, by calling
''' its non-public creation methods through reflection. It then checks that every window's title,
''' images and image lists were loaded. WindowTest disposes any windows left open.
''' </summary>
Public Class StartupTests
    Inherits WindowTest

    <Fact>
    Public Sub TheStartMakesTheSplashAndMainWindowAndEveryWindowLoadsItsResources()
        Dim app = Global.Runtime_Network_Monitor.My.MyProject.Application
        ' Public is included alongside NonPublic so the lookups work whatever the members'
        ' visibility.
        Dim hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        app.GetType().GetMethod("OnCreateSplashScreen", hidden).Invoke(app, Nothing)
        app.GetType().GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)

        Dim splash = Assert.IsType(Of frmSplashScreen)(app.SplashScreen)
        Assert.NotNull(splash.BackgroundImage)
        ' MainForm is read through reflection too, with the same flags.
        Dim main = Assert.IsType(Of frmMain)(app.GetType().GetProperty("MainForm", hidden).GetValue(app))
        Assert.Equal("Runtime Network Monitor", main.Text)
        Assert.NotNull(main.Icon)
        For Each button In {main.tsbExit, main.tsbAddItem, main.tsbEditItem, main.tsbLogs, main.tsbConfig, main.tsbAbout}
            Assert.NotNull(button.Image)
        Next
        Dim lists = {main.il16Icons, main.il32Icons, main.il48Icons, main.il64Icons, main.il128Icons}
        Dim sizes = {16, 32, 48, 64, 128}
        For i As Integer = 0 To 4
            Assert.Equal(19, lists(i).Images.Count)
            ' Index 18 is the last of the 19 images; for example, i = 2 pairs il48Icons with 48,
            ' so the expected size is 48×48.
            Assert.Equal(New Drawing.Size(sizes(i), sizes(i)), lists(i).Images(18).Size)
        Next

        Using config As New frmConfig()
            Assert.Equal(1, config.ilTabMenu.Images.Count)
            ' Assert.All also passes when Panel1 holds no PictureBox.
            Assert.All(config.Panel1.Controls.OfType(Of PictureBox)(), Sub(p) Assert.NotNull(p.BackgroundImage))
            Assert.NotNull(config.btnPlay.BackgroundImage)
        End Using
        Using edit As New frmEditAllItems()
            Assert.NotNull(edit.btnTrash.BackgroundImage)
        End Using
        Using add As New frmAddItem()
            Assert.Equal("Add Device", add.Text)
        End Using
        Using about As New frmAbout()
            Assert.Equal("About", about.Text)
        End Using
    End Sub
End Class
