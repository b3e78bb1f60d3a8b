''' <summary>
''' Checks the admin settings against Admin row '1': the password panel that covers the main window,
''' the options saved from the tool page and read back through BasePass and SQL, and how the welcome
''' and tray-icon options act when SplashScreen1 loads. On its passing path each test ends with
''' ResetAdmin, so later tests start from the shipped row.
''' </summary>
Public Class SettingsTests

    <Fact>
    Sub PasswordPanelUncoversOnlyForTheRightPassword()
        Run(Sub()
                Sql("update Admin set status='1',pass='secret' where p_id='1'")
                Dim main As Main = Forms().Main
                main.Show()
                ' Panel7 is shown directly to put the window in the covered state that the
                ' password page clears.
                main.Panel7.Show()
                Dim pass As UserControl_Pass = main.UserControl_Pass1
                pass.TextBox1.Text = ""
                ' An empty box and a wrong password each give exactly one message and leave Panel7
                ' covering the window.
                Assert.Equal({"请输入管理密码！"}, MessagesOf(Sub() Click(pass.Button1)))
                pass.TextBox1.Text = "wrong"
                Assert.Equal({"输入的密码错误！"}, MessagesOf(Sub() Click(pass.Button1)))
                Assert.True(main.Panel7.Visible)
                pass.TextBox1.Text = "secret"
                ' The right password shows no message, hides Panel7 and empties the box.
                Assert.Empty(MessagesOf(Sub() Click(pass.Button1)))
                Assert.False(main.Panel7.Visible)
                Assert.Equal("", pass.TextBox1.Text)
                ResetAdmin()
            End Sub)
    End Sub

    <Fact>
    Sub SettingsSavedOnPage6AreWhatTheProgramReads()
        Run(Sub()
                ResetAdmin()
                Dim main As Main = Forms().Main
                main.Show()
                Click(main.PictureBox1)
                Click(main.PictureBox6)
                Dim tool As UserControl_tool = main.UserControl_tool1
                ' After ResetAdmin the boxes follow the shipped row: showwelcome '0' leaves
                ' CheckBox4 unchecked, while showIcon '0' leaves CheckBox5 checked.
                Assert.Equal({False, True, True, False, True}, {tool.CheckBox1.Checked, tool.CheckBox2.Checked, tool.CheckBox3.Checked, tool.CheckBox4.Checked, tool.CheckBox5.Checked})
                tool.CheckBox1.Checked = True
                ' Turning on the password with TextBox1 empty is refused before anything is saved,
                ' so BasePass still reports that no password is needed.
                Assert.Equal({"请设置管理密码！"}, MessagesOf(Sub() Click(tool.Button1)))
                Assert.False(New BasePass().isneedpass())
                tool.TextBox1.Text = "pw"
                tool.CheckBox2.Checked = False
                tool.CheckBox3.Checked = False
                tool.CheckBox4.Checked = True
                tool.CheckBox5.Checked = False
                Assert.Equal({"设置已保存！"}, MessagesOf(Sub() Click(tool.Button1)))
                Dim bp As New BasePass
                Assert.True(bp.isneedpass())
                Assert.True(bp.ispassright("pw"))
                Assert.False(bp.isShowMain())
                Assert.False(bp.isShowShutdown())
                ' CheckBox4 checked stored showwelcome '1', and CheckBox5 unchecked stored
                ' showIcon '1', so the two boxes map to their columns in opposite senses.
                Assert.Equal({"1", "1"}, Sql("select showwelcome,showIcon from Admin where p_id='1'").Rows(0).ItemArray)
                ResetAdmin()
            End Sub)
    End Sub

    <Fact>
    Sub WelcomeAndTrayIconSettingsTakeEffectAtStart()
        Run(Sub()
                Sql("update Admin set showwelcome='1',showIcon='1' where p_id='1'")
                Dim quiet As New SplashScreen1
                ' With both columns '1', Load shows no message and leaves the form almost
                ' transparent.
                Assert.Empty(MessagesOf(Sub() Raise(quiet, "OnLoad")))
                ' Timer1, whose tick runs the registration check, is stopped right after Load so
                ' it cannot fire during the checks.
                quiet.Timer1.Enabled = False
                Assert.Equal(0.01, quiet.Opacity, 2)
                ' Load hides the tray icon, but no global hot key can be had here (the user32 stand-in
                ' refuses it), so Load shows the icon again: the window stays reachable.
                Assert.True(quiet.NotifyIcon1.Visible)
                quiet.Dispose()
                ResetAdmin()
                Dim welcome As New SplashScreen1
                ' After ResetAdmin a new splash screen loads at full opacity.
                Raise(welcome, "OnLoad")
                welcome.Timer1.Enabled = False
                Assert.Equal(1.0, welcome.Opacity, 2)
                welcome.Dispose()
            End Sub)
    End Sub
End Class
