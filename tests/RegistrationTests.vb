Imports Microsoft.Win32

Public Class RegistrationTests
    ''' <summary>
    ''' Full registry path for GetValue and SetValue; its HKEY_CURRENT_USER part lies under the
    ''' subkey tree that WithStored deletes.
    ''' </summary>
    Const Key As String = "HKEY_CURRENT_USER\ComputerShutDownKey\Shells\pass"

    ''' <summary>Runs the check with only the given registration value stored (none for Nothing),
    ''' then puts the registry back as it was.</summary>
    Private Sub WithStored(ByVal stored As String, ByVal check As Action)
        ' The user's own value is saved before the tree is deleted and written back in Finally, so
        ' a failing check still restores it.
        Dim saved As Object = Registry.GetValue(Key, "passID", Nothing)
        Try
            ' Passing False makes the delete do nothing when the tree is absent, instead of
            ' throwing.
            Registry.CurrentUser.DeleteSubKeyTree("ComputerShutDownKey\Shells", False)
            If stored IsNot Nothing Then Registry.SetValue(Key, "passID", stored)
            Run(check)
        Finally
            Registry.CurrentUser.DeleteSubKeyTree("ComputerShutDownKey\Shells", False)
            If saved IsNot Nothing Then Registry.SetValue(Key, "passID", saved)
            ' Setting Dialog1 to Nothing on the form thread disposes it, so the next
            ' Forms().Dialog1 is a fresh instance.
            Run(Sub() Forms().Dialog1 = Nothing)
        End Try
    End Sub

    <Fact>
    Sub CheckAtStartOpensTheDialogByWhatIsStored()
        WithStored(Nothing, Sub()
                                ' Timer1's tick runs the registration check; with no value stored,
                                ' the dialog opens and Button2 stays enabled.
                                Raise(Forms().SplashScreen1.Timer1, "OnTick")
                                Assert.True(Forms().Dialog1.Visible)
                                Assert.True(Forms().Dialog1.Button2.Enabled)
                            End Sub)
        ' A stored "1", which is what Button2 writes in TrialStoresOneAndShowsMain, still opens
        ' the dialog but with Button2 disabled.
        WithStored("1", Sub()
                            Raise(Forms().SplashScreen1.Timer1, "OnTick")
                            Assert.True(Forms().Dialog1.Visible)
                            Assert.False(Forms().Dialog1.Button2.Enabled)
                        End Sub)
        WithStored("not a code", Sub()
                                     Raise(Forms().SplashScreen1.Timer1, "OnTick")
                                     ' A value that is not a valid code makes the check delete the
                                     ' whole Shells key before it shows the dialog.
                                     Assert.Null(Registry.CurrentUser.OpenSubKey("ComputerShutDownKey\Shells"))
                                     Assert.True(Forms().Dialog1.Visible)
                                 End Sub)
    End Sub

    <Fact>
    Sub DialogRefusesAWrongOrEmptyCodeAndStoresNothing()
        WithStored(Nothing, Sub()
                                Dim dialog As Dialog1 = Forms().Dialog1
                                dialog.Show()
                                Assert.EndsWith("ShutDown1.0", dialog.TextBox1.Text)
                                ' A 32-character hex string, shaped like a code but not accepted,
                                ' must be refused.
                                dialog.TextBox2.Text = "0123456789ABCDEF0123456789ABCDEF"
                                Assert.Equal({"注册码错误！"}, MessagesOf(Sub() Click(dialog.Button1)))
                                ' A lone space is treated as empty input and gives the other
                                ' message.
                                dialog.TextBox2.Text = " "
                                Assert.Equal({"请输入注册码！"}, MessagesOf(Sub() Click(dialog.Button1)))
                                ' Neither refusal writes passID, and the dialog stays open after
                                ' both.
                                Assert.Null(Registry.GetValue(Key, "passID", Nothing))
                                Assert.True(dialog.Visible)
                            End Sub)
    End Sub

    <Fact>
    Sub TrialStoresOneAndShowsMain()
        WithStored(Nothing, Sub()
                                ResetAdmin()
                                ' Main is hidden first, so the Visible check after Button2 shows
                                ' that the click itself opened it.
                                Forms().Main.Hide()
                                Dim dialog As Dialog1 = Forms().Dialog1
                                dialog.Show()
                                Click(dialog.Button2)
                                Assert.Equal("1", Registry.GetValue(Key, "passID", Nothing))
                                Assert.True(Forms().Main.Visible)
                                Assert.True(dialog.IsDisposed)
                            End Sub)
    End Sub

    <Fact>
    Sub BootTimeIsTheKernelsToTheSecond()
        ' btime in /proc/stat is the boot time in seconds since the Unix epoch; converted to local
        ' time, it must equal getCurrOpenTime("2") to the second.
        Dim btime As Long = CLng(IO.File.ReadAllLines("/proc/stat").First(Function(l) l.StartsWith("btime ")).Substring(6))
        Assert.Equal(New Date(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(btime).ToLocalTime(), New BaseTime().getCurrOpenTime("2"))
    End Sub
End Class
