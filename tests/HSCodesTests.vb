'Drives the HS Codes screen as the menu program opens it (globals set, form shown), against the ICHSCodes table of erp_test.
Public Class HSCodesTests
    Implements IDisposable

    Private Const TestDsn As String = "Server=localhost;Database=erp_test;User ID=erp;Password=erp"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor runs before every test. It
    ''' resets all the globals, including sAccess, which one test lowers, and rebuilds the table so
    ''' that every test starts from the same three rows.
    ''' </summary>
    Public Sub New()
        sMenudesc = "HS Codes" : sCompName = "Test Company" : scompnameprint = "TEST COMPANY LTD."
        sUserId = "TESTER" : sAccess = "1111" : dsnCompType = "MySqlConnector" : dsnCompStr = TestDsn
        sComponentPath = IO.Path.GetDirectoryName(GetType(Globals).Assembly.Location)
        ' exec_sql returns an empty string on success and the exception message on failure, so
        ' comparing with "" makes a failed delete stop the test with the database's message.
        Assert.Equal("", exec_sql(dsnCompType, dsnCompStr, "delete from ICHSCodes"))
        Seed("0201.10", "KGS", "Carcasses of bovine animals", 0)
        Seed("0101.21", "NOS", "Live pure-bred horses", 0)
        ' This row is seeded as cancelled (iscancel 1), so the list and report tests expect it
        ' never to appear, while the add test may re-enter its code.
        Seed("0301.11", "KGS", "Ornamental fish", 1)
    End Sub

    ''' <summary>
    ''' Closes any screen or dialog a test left open, so that later tests do not find stray forms in
    ''' Application.OpenForms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied to a list first, because closing a form removes it from the
        ' collection being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    Private Shared Sub Seed(ByVal code As String, ByVal unit As String, ByVal desc As String, ByVal iscancel As Integer)
        Using con As New MySqlConnector.MySqlConnection(TestDsn)
            con.Open()
            ' The seeded rows get a fixed entry user and timestamp, so that the open-code test can
            ' compare the shown texts exactly.
            Using cmd As New MySqlConnector.MySqlCommand("insert into ICHSCodes(hscode,hsunit,hsdesc,inactive,iscancel,entruser,entrdttm) values (@c,@u,@d,0,@x,'SEED','2026-01-01 10:00')", con)
                cmd.Parameters.AddWithValue("@c", code)
                cmd.Parameters.AddWithValue("@u", unit)
                cmd.Parameters.AddWithValue("@d", desc)
                cmd.Parameters.AddWithValue("@x", iscancel)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    'The stored row of a code, or Nothing.
    Private Shared Function Stored(ByVal code As String) As DataRow
        ' Reads the whole table and filters it in memory. FirstOrDefault yields Nothing when no
        ' row carries the code.
        Return getdata(dsnCompType, dsnCompStr, "select * from ICHSCodes").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CStr(r("hscode")) = code)
    End Function

    Private Shared Function Open() As Global.ICHSCODES.ICHSCodes
        Dim f As New Global.ICHSCODES.ICHSCodes
        f.Show()
        ' Lets the messages queued by Show be processed before the test reads the grid or the
        ' buttons.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Listed(ByVal f As Global.ICHSCODES.ICHSCodes) As String()
        ' Takes the first cell of each grid row, which holds the code, in display order.
        Return f.GridFind.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    Private Shared Sub DoubleClickRow(ByVal f As Global.ICHSCODES.ICHSCodes, ByVal row As Integer)
        ' Calls the grid's protected OnCellDoubleClick through reflection, which raises
        ' CellDoubleClick for column 0 of the given row as a user's double-click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GridFind, {New DataGridViewCellEventArgs(0, row)})
        Application.DoEvents()
    End Sub

    'Runs the action while a timer closes each message box and report window it opens; returns them as "caption|message" or "ShowHTMLRpt".
    Private Shared Function Answering(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        ' This Windows Forms timer ticks on the UI thread, so its ticks arrive while the action
        ' pumps messages, for example inside a modal message box.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' The list is copied before walking it, because closing a form
                               ' changes Application.OpenForms.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf f Is ShowHTMLRpt Then
                                       seen.Add("ShowHTMLRpt") : f.Close()
                                   ElseIf f.GetType().Name = "MessageBoxForm" Then
                                       ' The caption comes from the form's Text. The message is
                                       ' read from the message-box form's non-public msgbox_text
                                       ' field.
                                       seen.Add(f.Text & "|" & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer stops even when the action throws, so it cannot close forms belonging to
            ' later steps.
            t.Stop()
        End Try
        Return seen
    End Function

    <Fact>
    Public Sub OpenScreen_ListsCodesNotCancelledInCodeOrder_TitleCarriesSession()
        Dim f = Open()
        ' The title joins sMenudesc, sCompName and sUserId, then the assembly version.
        Assert.Equal("HS Codes @ Test Company (TESTER) Ver. 1.0.0.0", f.Text)
        ' 0101.21 is listed before 0201.10 although it was seeded after it. The cancelled 0301.11
        ' is left out.
        Assert.Equal({"0101.21", "0201.10"}, Listed(f))
        Assert.Equal({"HSCode", "HSUnit", "HSDesc"}, f.GridFind.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToArray())
        Assert.True(f.cmdNew.Enabled)
        Assert.False(f.cmdEdt.Enabled)
    End Sub

    <Fact>
    Public Sub Find_ListsOnlyCodesWhoseDescriptionContainsTheText()
        Dim f = Open()
        ' Typing alone refilters the list, since no button is clicked. "horse" matches "Live
        ' pure-bred horses" only.
        f.FindStr.Text = "horse"
        Assert.Equal({"0101.21"}, Listed(f))
        Seed("0102.29", "NOS", "Horses for slaughter", 0)
        ' The row seeded after the screen opened shows only once Find_Now runs the query again.
        f.Find_Now.PerformClick()
        Assert.Equal({"0101.21", "0102.29"}, Listed(f))
    End Sub

    <Fact>
    Public Sub OpenCode_ShowsItsFieldsAndStatus_EditBecomesAvailable()
        Dim f = Open()
        ' Row 1 holds 0201.10 because the list is in code order.
        DoubleClickRow(f, 1)
        Assert.Equal({"0201.10", "KGS", "Carcasses of bovine animals"}, {f.hscode.Text, f.hsunit.Text, f.hsdesc.Text})
        Assert.Equal({"SEED", "2026-01-01 10:00"}, {f.entruser.Text, f.entrdttm.Text})
        Assert.False(f.Inactive.Checked)
        Assert.True(f.cmdEdt.Enabled)
    End Sub

    <Fact>
    Public Sub Add_StoresTheRowWithWhoAndWhen_AndListsIt()
        Dim f = Open()
        f.cmdNew.PerformClick()
        f.hscode.Text = "0401.10" : f.hsunit.Text = "LTR" : f.hsdesc.Text = "Milk"
        ' The filter is set before saving. The list shown afterwards holds only the new code, so
        ' saving reloads the list under the current filter.
        f.FindStr.Text = "Mil"
        f.cmdSav.PerformClick()
        Dim r = Stored("0401.10")
        Assert.Equal({"LTR", "Milk", "TESTER", "TESTER"}, {r("hsunit"), r("hsdesc"), r("entruser"), r("updtuser")})
        Assert.StartsWith(Format(Now(), "yyyy-MM-dd"), CStr(r("entrdttm")))
        Assert.StartsWith(Format(Now(), "yyyy-MM-dd"), CStr(r("updtdttm")))
        Assert.Equal({"0401.10"}, Listed(f))
        ' After a save the entry fields are cleared.
        Assert.Equal("", f.hscode.Text)
        'A cancelled code may be added again.
        f.FindStr.Text = ""
        f.cmdNew.PerformClick()
        f.hscode.Text = "0301.11" : f.hsunit.Text = "NOS" : f.hsdesc.Text = "Ornamental fish"
        ' No message box appears, so the existing cancelled row does not count as a duplicate.
        Assert.Empty(Answering(Sub() f.cmdSav.PerformClick()))
        Assert.Equal({"0101.21", "0201.10", "0301.11", "0401.10"}, Listed(f))
    End Sub

    <Fact>
    Public Sub Edit_StoresTheNewUnitAndDescriptionUnderTheSameCode()
        Dim f = Open()
        DoubleClickRow(f, 0)
        f.cmdEdt.PerformClick()
        ' "o" occurs in both active descriptions, so both codes should stay listed after the save.
        f.FindStr.Text = "o"
        f.hsunit.Text = "HDS" : f.hsdesc.Text = "Live horses"
        f.cmdSav.PerformClick()
        Dim r = Stored("0101.21")
        ' The entry user stays the seeder's, while the update user becomes the session user.
        Assert.Equal({"HDS", "Live horses", "SEED", "TESTER"}, {r("hsunit"), r("hsdesc"), r("entruser"), r("updtuser")})
        Assert.Equal({"0101.21", "0201.10"}, Listed(f))
    End Sub

    <Fact>
    Public Sub Inactive_TickingFillsWhoAndWhen_UntickingClears_SaveStoresIt()
        Dim f = Open()
        DoubleClickRow(f, 0)
        f.cmdEdt.PerformClick()
        f.Inactive.Checked = True
        Assert.Equal("TESTER", f.inactuser.Text)
        Assert.NotEqual("", f.inactdttm.Text)
        f.Inactive.Checked = False
        Assert.Equal({"", ""}, {f.inactuser.Text, f.inactdttm.Text})
        ' Ticking again stamps a fresh time. That time is captured and must be stored unchanged.
        f.Inactive.Checked = True
        Dim stamp = f.inactdttm.Text
        f.cmdSav.PerformClick()
        Dim r = Stored("0101.21")
        ' CStr is used so the comparison holds whatever type the provider returns for inactive.
        Assert.Equal({"1", "TESTER", stamp}, {CStr(r("inactive")), r("inactuser"), r("inactdttm")})
    End Sub

    <Fact>
    Public Sub Undo_DropsTheChangesAndReturnsToBrowsing()
        Dim f = Open()
        DoubleClickRow(f, 0)
        f.cmdEdt.PerformClick()
        f.hsdesc.Text = "Changed"
        f.cmdRev.PerformClick()
        ' Undo writes nothing: the stored description is still the seeded one.
        Assert.Equal("Live pure-bred horses", Stored("0101.21")("hsdesc"))
        Assert.True(f.hsdesc.ReadOnly)
        Assert.False(f.cmdSav.Enabled)
        Assert.True(f.cmdNew.Enabled)
        Assert.Equal("", f.hsdesc.Text)
    End Sub

    <Fact>
    Public Sub Preview_ShowsTheReportOfTheListedCodes()
        Dim f = Open()
        Assert.Equal({"ShowHTMLRpt"}, Answering(Sub() f.cmdPrvw.PerformClick()))
        ' ConvertToHtmlFile is private, so it is invoked through reflection to inspect the
        ' report's HTML.
        Dim html = CStr(GetType(Global.ICHSCODES.ICHSCodes).GetMethod("ConvertToHtmlFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing))
        For Each part In {"TEST COMPANY LTD.", "HS Codes", "0101.21", "NOS", "Live pure-bred horses", "0201.10", "KGS", "Carcasses of bovine animals"}
            Assert.Contains(part, html)
        Next
        ' The cancelled code is not in the report either.
        Assert.DoesNotContain("0301.11", html)
    End Sub

    <Fact>
    Public Sub Preview_WithNothingListed_SaysSoAndOpensNoWindow()
        Dim f = Open()
        f.FindStr.Text = "no such description"
        Dim seen = Answering(Sub() f.cmdPrvw.PerformClick())
        Assert.Single(seen)
        ' Only the message is checked, so any caption passes.
        Assert.EndsWith("|Data not exist for selected criteria", seen(0))
    End Sub

    <Fact>
    Public Sub Close_ClosesTheScreen()
        Dim f = Open()
        f.cmdExt.PerformClick()
        ' Exiting disposes the form, not just hides it.
        Assert.True(f.IsDisposed)
    End Sub

    'There is no window manager under Xvfb: give the X input focus to the form, as a user's click on it would.
    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    ''' <summary>
    ''' XSetInputFocus gives the X input focus to the form's native window. The display is opened
    ''' and closed around that single call.
    ''' </summary>
    Private Declare Function XSetInputFocus Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal display As IntPtr) As Integer

    <Fact>
    Public Sub EnterInTheCodeBox_MovesToTheUnitBox()
        'Keys are pre-processed in the message loop of Application.Run alone, so the form runs as the menu program runs it.
        Dim f As New Global.ICHSCODES.ICHSCodes, focused = "", t As New Timer With {.Interval = 300}
        ' The first tick clicks New, focuses the form and sends Enter, then marks focused with
        ' "-". The second tick reads the focused control and ends the message loop by closing the
        ' form.
        AddHandler t.Tick, Sub()
                               If focused = "" Then
                                   f.cmdNew.PerformClick()
                                   Dim display = XOpenDisplay(IntPtr.Zero)
                                   XSetInputFocus(display, f.Handle, 2, IntPtr.Zero)
                                   XCloseDisplay(display)
                                   SendKeys.Send("{ENTER}")
                                   focused = "-"
                               Else
                                   focused = f.ActiveControl.Name
                                   t.Stop() : f.Close()
                               End If
                           End Sub
        t.Start()
        ' Application.Run blocks until the second tick closes the form.
        Application.Run(f)
        Assert.Equal("hsunit", focused)
    End Sub

    <Fact>
    Public Sub Save_WithAnEmptyFieldOrANewCodeThatExists_WarnsAndStoresNothing()
        Dim f = Open()
        f.cmdNew.PerformClick()
        ' Each case gives code, unit and description, plus the single "caption|message" box the
        ' save must raise. The third case shows that a description of only a space counts as
        ' empty.
        For Each c In {({"", "KGS", "Desc", "WARNING|Code not properly entered!"}),
                       ({"9999.01", "", "Desc", "WARNING|Unit not properly entered!"}),
                       ({"9999.01", "KGS", " ", "WARNING|Descripton not properly entered!"}),
                       ({"0201.10", "NOS", "Desc", "WARNING|Code already exists!"})}
            f.hscode.Text = c(0) : f.hsunit.Text = c(1) : f.hsdesc.Text = c(2)
            Assert.Equal({c(3)}, Answering(Sub() f.cmdSav.PerformClick()))
        Next
        ' None of the rejected saves added a row: the three seeded rows remain.
        Assert.Equal(3, getdata(dsnCompType, dsnCompStr, "select * from ICHSCodes").Rows.Count)
        Assert.Equal("Carcasses of bovine animals", Stored("0201.10")("hsdesc"))
        ' Save stays enabled, so the screen is still in entry mode after a warning.
        Assert.True(f.cmdSav.Enabled)
    End Sub

    <Fact>
    Public Sub AccessWithoutAddOrEdit_LeavesNewAndEditDisabled()
        ' This access value alone is changed here. The constructor restores "1111" for the next
        ' test.
        sAccess = "0000"
        Dim f = Open()
        DoubleClickRow(f, 0)
        Assert.False(f.cmdNew.Enabled)
        Assert.False(f.cmdEdt.Enabled)
    End Sub

    <Fact>
    Public Sub Save_RefusedByTheDatabase_ShowsExecSqlMessage_AndGoesOn()
        Dim f = Open()
        f.cmdNew.PerformClick()
        ' A 30-character code is longer than the hscode column allows, so the database refuses the
        ' insert.
        f.hscode.Text = New String("9"c, 30) : f.hsunit.Text = "KGS" : f.hsdesc.Text = "Too long a code"
        Dim seen = Answering(Sub() f.cmdSav.PerformClick())
        Assert.Single(seen)
        ' The box carries the database's own message, as returned by exec_sql.
        Assert.Contains("Data too long for column 'hscode'", seen(0))
        Assert.Equal(3, getdata(dsnCompType, dsnCompStr, "select * from ICHSCodes").Rows.Count)
        Assert.True(f.cmdSav.Enabled)
        'A later edit of an existing code is still stored.
        f.cmdRev.PerformClick()
        DoubleClickRow(f, 0)
        f.cmdEdt.PerformClick()
        f.hsdesc.Text = "Live horses"
        f.cmdSav.PerformClick()
        Assert.Equal("Live horses", Stored("0101.21")("hsdesc"))
    End Sub

End Class
