''' <summary>
''' Main MDI window of the program. Each menu item, toolbar button and F2 to F6 key opens one child
''' screen inside this window, and the Window menu items rearrange the open children. Every screen
''' is reached through its default form instance, so a screen that is already open is brought
''' forward instead of created twice, and a menu item, its toolbar button and its function key all
''' share one window. On load the status bar text is set and the MDI client area is painted. Exiting
''' asks for confirmation, either in FormClosing or from the toolbar exit button, and ends the
''' process with End. ProcessCmdKey sends the function keys into the button handlers, so a key and
''' its button follow the same path.
''' </summary>
Public Class Formadmin

    ''' <summary>
    ''' Runs for every attempt to close this window, including the title bar close button. A YesNo
    ''' box can only return Yes or No, so the Else branch means Yes and always ends the application.
    ''' </summary>
    Private Sub Formadmin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim answer As MsgBoxResult
        ' DefaultButton2 makes No the default, so pressing Enter keeps the program open.
        answer = MsgBox("是否退出？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question)
        If answer = MsgBoxResult.No Then
            ' Setting Cancel stops this close, so the main window and whatever children it holds
            ' stay open.
            e.Cancel = True
        Else
            ' End stops the process at once. Other open windows get no closing events of their
            ' own.
            e.Cancel = False
            End
        End If
    End Sub
    ''' <summary>
    ''' Runs once, before the window first appears, so the status bar text and the MDI background
    ''' are in place before any screen is opened.
    ''' </summary>
    Private Sub Formadmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '状态栏显示常用信息，设置背景色
        ToolStripStatusLabel2.Text = "示例科技有限公司  咨询电话：0000-0000000  技术支持：0000-0000001  QQ：00000000  E-mail：support@vendor.example   网站：www.vendor.example"
        ' The MDI area is an MdiClient control inside Controls. The form's own BackColor does not
        ' reach it, so the color is set on that control directly.
        For Each Control As Control In Me.Controls
            ' Only MdiClient controls are recolored. Menus, toolbar and status strip keep their
            ' designer colors.
            If TypeOf Control Is MdiClient Then
                Control.BackColor = System.Drawing.Color.Bisque
            End If
        Next Control
    End Sub

    Private Sub huaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huaToolStripMenuItem.Click
        ' This uses the default form instance. Repeated clicks reuse one window, and Select brings
        ' it to the front instead of opening a second copy. If the window was closed, the next
        ' access creates a fresh instance. The toolbar and F-key handlers below share these same
        ' instances.
        Formhuajiasf.MdiParent = Me
        Formhuajiasf.Show()
        Formhuajiasf.Select()
    End Sub
    ''' <summary>
    ''' Same pattern as every screen handler here: MdiParent is assigned before Show, so the screen
    ''' first appears inside this window rather than as a separate top-level window.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The same instance is reached from ToolStripButton2 and F3. Whichever opens it first
        ' creates it, and the others only bring it forward.
        Formyucundanju.MdiParent = Me
        Formyucundanju.Show()
        Formyucundanju.Select()
    End Sub
    Private Sub buToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buToolStripMenuItem.Click
        Formfapiaobuda.MdiParent = Me
        Formfapiaobuda.Show()
        Formfapiaobuda.Select()
    End Sub
    Private Sub jiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jiToolStripMenuItem.Click
        Formjizhanhuikuan.MdiParent = Me
        Formjizhanhuikuan.Show()
        Formjizhanhuikuan.Select()
    End Sub
    Private Sub yongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yongToolStripMenuItem.Click
        Formyonghu.MdiParent = Me
        Formyonghu.Show()
        Formyonghu.Select()
    End Sub
    Private Sub piaoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piaoToolStripMenuItem.Click
        Formtuipiao.MdiParent = Me
        Formtuipiao.Show()
        Formtuipiao.Select()
    End Sub
    Private Sub jiaoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jiaoToolStripMenuItem.Click
        ' Also reached from ToolStripButton3 and F4. Whichever route opens it first creates it,
        ' and the other routes only bring it forward.
        Formshuofeijb.MdiParent = Me
        Formshuofeijb.Show()
        Formshuofeijb.Select()
    End Sub
    Private Sub ruToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ruToolStripMenuItem.Click
        ' Also reached from ToolStripButton4 and F5, with the same window shared between them.
        Formyprk.MdiParent = Me
        Formyprk.Show()
        Formyprk.Select()
    End Sub
    Private Sub tiaoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tiaoToolStripMenuItem.Click
        Formyptj.MdiParent = Me
        Formyptj.Show()
        Formyptj.Select()
    End Sub
    Private Sub yuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yuToolStripMenuItem.Click
        ' Also reached from ToolStripButton5 and F6, with the same window shared between them.
        Formypyj.MdiParent = Me
        Formypyj.Show()
        Formypyj.Select()
    End Sub
    ''' <summary>
    ''' Opening a screen has no effect on the other open children. Several screens can be open at
    ''' once and arranged with the layout items below.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Formcaigoujh.MdiParent = Me
        Formcaigoujh.Show()
        Formcaigoujh.Select()
    End Sub
    Private Sub tuiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuiToolStripMenuItem.Click
        Formyptk.MdiParent = Me
        Formyptk.Show()
        Formyptk.Select()
    End Sub
    Private Sub huiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiToolStripMenuItem.Click
        Formkucunhzb.MdiParent = Me
        Formkucunhzb.Show()
        Formkucunhzb.Select()
    End Sub
    Private Sub mingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mingToolStripMenuItem.Click
        Formkucunmxb.MdiParent = Me
        Formkucunmxb.Show()
        Formkucunmxb.Select()
    End Sub
    Private Sub panToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panToolStripMenuItem.Click
        Formkucunpdb.MdiParent = Me
        Formkucunpdb.Show()
        Formkucunpdb.Select()
    End Sub
    Private Sub cengToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cengToolStripMenuItem.Click
        ' These three layout handlers sit under a parent menu that is set invisible in the
        ' designer.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub
    Private Sub shouToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shouToolStripMenuItem.Click
        Formshoufeigzb.MdiParent = Me
        Formshoufeigzb.Show()
        Formshoufeigzb.Select()
    End Sub
    Private Sub kezToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kezToolStripMenuItem.Click
        Formkeshihz.MdiParent = Me
        Formkeshihz.Show()
        Formkeshihz.Select()
    End Sub
    Private Sub yizToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yizToolStripMenuItem.Click
        Formyishenghz.MdiParent = Me
        Formyishenghz.Show()
        Formyishenghz.Select()
    End Sub
    Private Sub kemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kemToolStripMenuItem.Click
        Formkeshimx.MdiParent = Me
        Formkeshimx.Show()
        Formkeshimx.Select()
    End Sub
    Private Sub yimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yimToolStripMenuItem.Click
        Formyishengmx.MdiParent = Me
        Formyishengmx.Show()
        Formyishengmx.Select()
    End Sub
    Private Sub huanmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huanmToolStripMenuItem.Click
        Formchaxunjl.MdiParent = Me
        Formchaxunjl.Show()
        Formchaxunjl.Select()
    End Sub
    Private Sub rumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rumToolStripMenuItem.Click
        Formrukumx.MdiParent = Me
        Formrukumx.Show()
        Formrukumx.Select()
    End Sub
    Private Sub tiaokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tiaokToolStripMenuItem.Click
        Formtiaojiayk.MdiParent = Me
        Formtiaojiayk.Show()
        Formtiaojiayk.Select()
    End Sub
    Private Sub lirunToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lirunToolStripMenuItem.Click
        Formlirunb.MdiParent = Me
        Formlirunb.Show()
        Formlirunb.Select()
    End Sub
    Private Sub keToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keToolStripMenuItem.Click
        Formkeshiset.MdiParent = Me
        Formkeshiset.Show()
        Formkeshiset.Select()
    End Sub
    Private Sub yiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yiToolStripMenuItem.Click
        Formyishengset.MdiParent = Me
        Formyishengset.Show()
        Formyishengset.Select()
    End Sub
    Private Sub gongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gongToolStripMenuItem.Click
        Formgongyingset.MdiParent = Me
        Formgongyingset.Show()
        Formgongyingset.Select()
    End Sub
    Private Sub xiangToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xiangToolStripMenuItem.Click
        Formxiangmulxset.MdiParent = Me
        Formxiangmulxset.Show()
        Formxiangmulxset.Select()
    End Sub
    Private Sub jilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jilToolStripMenuItem.Click
        Formjiliangdwset.MdiParent = Me
        Formjiliangdwset.Show()
        Formjiliangdwset.Select()
    End Sub
    ''' <summary>
    ''' Opened as a non-modal MDI child like the rest, so other screens stay usable while it is
    ''' open.
    ''' </summary>
    Private Sub backToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backToolStripMenuItem.Click
        Formback.MdiParent = Me
        Formback.Show()
        Formback.Select()
    End Sub
    Private Sub huanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huanyToolStripMenuItem.Click
        Formhuifu.MdiParent = Me
        Formhuifu.Show()
        Formhuifu.Select()
    End Sub
    Private Sub shuiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shuiToolStripMenuItem.Click
        ' TileHorizontal stacks the open children top to bottom, each one using the full width of
        ' the MDI area.
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    Private Sub chuiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chuiToolStripMenuItem.Click
        ' TileVertical places the open children side by side, each one using the full height of
        ' the MDI area.
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub
    Private Sub ypToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ypToolStripMenuItem.Click
        Formxiangmuzd.MdiParent = Me
        Formxiangmuzd.Show()
        Formxiangmuzd.Select()
    End Sub
    Private Sub quanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quanToolStripMenuItem.Click
        Formquanxian.MdiParent = Me
        Formquanxian.Show()
        Formquanxian.Select()
    End Sub
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim Result As MsgBoxResult
        ' End below exits without raising FormClosing, so the confirmation in
        ' Formadmin_FormClosing is not shown a second time.
        Result = MsgBox("是否退出?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
        ' vbOK is the same value as MsgBoxResult.Ok. Pressing Escape or closing the box returns
        ' Cancel and takes the Else branch.
        If Result = vbOK Then  '如果选择了确定钮
            End
        Else  '如果选择了取消钮..
            ' Leaving the handler only dismisses the question. The main window and its children
            ' are untouched.
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Opens the same screen as the matching menu item. F2 to F6 reach this handler and the next
    ''' four through ProcessCmdKey, but only while the button is enabled.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Formhuajiasf.MdiParent = Me
        Formhuajiasf.Show()
        Formhuajiasf.Select()
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Formyucundanju.MdiParent = Me
        Formyucundanju.Show()
        Formyucundanju.Select()
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Formshuofeijb.MdiParent = Me
        Formshuofeijb.Show()
        Formshuofeijb.Select()
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Formyprk.MdiParent = Me
        Formyprk.Show()
        Formyprk.Select()
    End Sub

    ''' <summary>
    ''' The F-key mapping stops at this button. ToolStripButton6, 7 and 8 can be reached only by
    ''' clicking.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Formypyj.MdiParent = Me
        Formypyj.Show()
        Formypyj.Select()
    End Sub

    ''' <summary>
    ''' Hiding first also hides every MDI child, because they are drawn inside this window, so only
    ''' the lock dialog remains on screen.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' ShowDialog blocks until the lock window closes. Nothing in this method shows the main
        ' window again after the dialog returns.
        Me.Hide()
        Formsuoding.ShowDialog()


    End Sub

    ''' <summary>
    ''' Shell finds the program by name through the system search path and raises an exception if it
    ''' cannot be started.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Shell starts the calculator and returns without waiting for it to exit.
        Shell("CALC.EXE", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' F2 to F6 match the toolbar captions and call the button handlers with Nothing for sender and
    ''' e, so those handlers must not read either argument. F2 to F6 are handled here; any other key
    ''' goes on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' keyData carries modifier bits. For example, Shift+F2 arrives as Keys.F2 Or Keys.Shift,
        ' matches no case here and falls to Case Else, so only the bare function keys open
        ' screens.
        Select Case keyData
            Case Keys.F2
                ' When the button is disabled, the key is still consumed by the Return True below
                ' and nothing opens. The check keeps the key in step with the button's enabled
                ' state.
                If ToolStripButton1.Enabled Then ToolStripButton1_Click(Nothing, Nothing)
            Case Keys.F3
                If ToolStripButton2.Enabled Then ToolStripButton2_Click(Nothing, Nothing)
            Case Keys.F4
                If ToolStripButton3.Enabled Then ToolStripButton3_Click(Nothing, Nothing)
            Case Keys.F5
                If ToolStripButton4.Enabled Then ToolStripButton4_Click(Nothing, Nothing)
            Case Keys.F6
                If ToolStripButton5.Enabled Then ToolStripButton5_Click(Nothing, Nothing)
            Case Else
                ' Returning the base result keeps menu shortcuts and the active child form's own
                ' key handling working for every other key.
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        ' True marks F2 to F6 as handled, so the active child form never receives these keys,
        ' whether or not a screen was opened.
        Return True
    End Function

    Private Sub updataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updataToolStripMenuItem.Click
        ' Opens the address with the desktop's default handler (xdg-open). Nothing is downloaded or
        ' compared here.
        System.Diagnostics.Process.Start("xdg-open", "http://www.vendor.example")
    End Sub

    ''' <summary>
    ''' Shown as an MDI child like the data screens rather than as a modal dialog, so it can stay
    ''' open beside other windows.
    ''' </summary>
    Private Sub ruanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ruanToolStripMenuItem.Click
        Formguanyu.MdiParent = Me
        Formguanyu.Show()
        Formguanyu.Select()
    End Sub
  
End Class
