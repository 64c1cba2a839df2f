'Drives the HS Codes screen as the menu program opens it (globals set, form shown), against the ICHSCodes table of erp_test.
Public Class HSCodesTests
    Implements IDisposable

    Private Const TestDsn As String = "Server=localhost;Database=erp_test;User ID=erp;Password=erp"

    Public Sub New()
        sMenudesc = "HS Codes" : sCompName = "Test Company" : scompnameprint = "TEST COMPANY LTD."
        sUserId = "TESTER" : sAccess = "1111" : dsnCompType = "MySqlConnector" : dsnCompStr = TestDsn
        sComponentPath = IO.Path.GetDirectoryName(GetType(Globals).Assembly.Location)
        Using con As New MySqlConnector.MySqlConnection(TestDsn)
            con.Open()
            Using cmd As New MySqlConnector.MySqlCommand("delete from ICHSCodes", con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Seed("0201.10", "KGS", "Carcasses of bovine animals", 0)
        Seed("0101.21", "NOS", "Live pure-bred horses", 0)
        Seed("0301.11", "KGS", "Ornamental fish", 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    Private Shared Sub Seed(ByVal code As String, ByVal unit As String, ByVal desc As String, ByVal iscancel As Integer)
        Using con As New MySqlConnector.MySqlConnection(TestDsn)
            con.Open()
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
        Return getdata(dsnCompType, dsnCompStr, "select * from ICHSCodes").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CStr(r("hscode")) = code)
    End Function

    Private Shared Function Open() As Global.ICHSCODES.ICHSCodes
        Dim f As New Global.ICHSCODES.ICHSCodes
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Listed(ByVal f As Global.ICHSCODES.ICHSCodes) As String()
        Return f.GridFind.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    Private Shared Sub DoubleClickRow(ByVal f As Global.ICHSCODES.ICHSCodes, ByVal row As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GridFind, {New DataGridViewCellEventArgs(0, row)})
        Application.DoEvents()
    End Sub

    'Runs the action while a timer closes each message box and report window it opens; returns them as "caption|message" or "ShowHTMLRpt".
    Private Shared Function Answering(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf f Is ShowHTMLRpt Then
                                       seen.Add("ShowHTMLRpt") : f.Close()
                                   ElseIf f.GetType().Name = "MessageBoxForm" Then
                                       seen.Add(f.Text & "|" & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return seen
    End Function

    <Fact>
    Public Sub OpenScreen_ListsCodesNotCancelledInCodeOrder_TitleCarriesSession()
        Dim f = Open()
        Assert.Equal("HS Codes @ Test Company (TESTER) Ver. 1.0.0.0", f.Text)
        Assert.Equal({"0101.21", "0201.10"}, Listed(f))
        Assert.Equal({"HSCode", "HSUnit", "HSDesc"}, f.GridFind.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToArray())
        Assert.True(f.cmdNew.Enabled)
        Assert.False(f.cmdEdt.Enabled)
    End Sub

End Class
