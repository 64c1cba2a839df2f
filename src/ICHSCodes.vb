''' <summary>
''' Maintains a table of HS codes, each with a unit, a description, an inactive flag and audit
''' stamps, through one form that pairs a searchable grid with an edit panel. Two fields drive the
''' whole form: AddMode is Empty (0) while browsing and Null (1) while adding or editing, and CurRec
''' is Empty when no code is loaded and Null once one is. Every action sets those two fields, then
''' calls RefrForm to load or clear the panel from the database, then ActiForm to set read-only
''' states and focus, with buttons set through ButtRefr. FindNow rebuilds the grid from
''' non-cancelled rows, and double-clicking a row loads that code. Saving inserts a bare row when
''' the code is new, then writes every field with one update, and the grid can be rendered as an
''' HTML report.
''' </summary>
Public Class ICHSCodes

    Dim ActiInit As VariantType
    ''' <summary>
    ''' Mode flags are compared as numbers, with Empty as 0 and Null as 1, so "AddMode &gt;= 1"
    ''' means adding or editing and "CurRec &lt;= 0" means no stored code is loaded.
    ''' </summary>
    Dim CurRec As VariantType, AddMode As VariantType
    ''' <summary>
    ''' Counts validation failures in cmdsav_Click; it starts at Empty (0), and the first failed
    ''' check raises it to 1, which skips the later checks.
    ''' </summary>
    Dim misErrors As VariantType
    Dim mQuery As String
    Dim MaxCode As VariantType, CurrCode As VariantType
    ''' <summary>
    ''' Holds the last grid query result; the grid is bound to its DefaultView.
    ''' </summary>
    Dim dtFindHelpData As DataTable
    Dim mFindQuery As String, mFindCond As String, mErrMessage As String
    Dim AlowAdd As Boolean, AlowEdt As Boolean, AlowDel As Boolean, AlowPrnt As Boolean

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' WParam holds only the virtual-key code, so Enter is matched whether or not Shift, Ctrl
        ' or Alt is held; keyData would include those modifiers.
        Dim KeyPreFlag As Keys = msg.WParam.ToInt32()
        Select Case KeyPreFlag
            Case Keys.Enter
                ' The type name must match exactly, so subclasses of these three controls and all
                ' other controls keep normal Enter handling.
                Select Case Me.ActiveControl.GetType().Name.ToUpper()

                    Case "TextBox".ToUpper

                        ' Enter moves focus as Tab does, and returning True marks the key as
                        ' handled so it is not processed further.
                        SendKeys.Send("{tab}")
                        Return True

                    Case "ComboBox".ToUpper

                        SendKeys.Send("{tab}")
                        Return True

                    Case "DateTimePicker".ToUpper

                        SendKeys.Send("{tab}")
                        Return True

                End Select
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ICHSCodes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fvi As FileVersionInfo
        Dim strModPath As String
        Dim str_version As String = ""
        ' The title's version is read from a DLL named after this assembly in sComponentPath; if
        ' that file is absent, the title ends with an empty version.
        strModPath = Me.GetType.Assembly.GetName.Name
        strModPath = strModPath & ".dll"
        If System.IO.File.Exists(sComponentPath & "\" & strModPath) Then
            fvi = FileVersionInfo.GetVersionInfo(sComponentPath & "\" & strModPath)
            str_version = fvi.FileVersion.ToString
        Else

        End If
        Me.Text = sMenudesc & " @ " & sCompName & " (" & sUserId & ") Ver. " & str_version

        ' Each of the first four access characters grants one right when it is "1". For example,
        ' "1101" allows add, edit and print but not delete, and a shorter string leaves the
        ' missing rights off because Mid returns an empty string past the end.
        AlowAdd = Mid(sAccess, 1, 1) = "1"
        AlowEdt = Mid(sAccess, 2, 1) = "1"
        AlowDel = Mid(sAccess, 3, 1) = "1"
        AlowPrnt = Mid(sAccess, 4, 1) = "1"


        ' The form starts in browse mode with nothing loaded; the grid is filled before RefrForm
        ' clears the panel and ActiForm sets the buttons.
        ActiInit = VariantType.Empty
        CurRec = VariantType.Empty
        AddMode = VariantType.Empty
        FindNow()
        hscode.Text = ""
        RefrForm()
        ActiForm()
    End Sub
    Private Sub RefrForm()
        Dim dtStatus As DataTable

        ' And binds tighter than Or, so this runs while browsing or while adding a new code;
        ' during an edit both flags are Null and the panel keeps what the user typed.
        If AddMode = VariantType.Empty Or AddMode = VariantType.Null And CurRec = VariantType.Empty Then
            isCancel.Visible = False
            islocked.Visible = False

            ' The panel is cleared first, so a code missing from the table leaves the fields
            ' blank.
            hsdesc.Text = ""
            hsunit.Text = ""
            Inactive.Checked = False

            ' Only a loaded code (CurRec Null) is read back; in add mode the cleared fields are
            ' all that is needed.
            If CurRec <= 0 Then
            Else
                mQuery = "select * from ICHSCodes where hscode='" & Trim(hscode.Text) & "' "
                dtStatus = getdata(dsnCompType, dsnCompStr, mQuery)
                If dtStatus.Rows.Count >= 1 Then
                    ' Numeric flags count as true when above zero, and a null column counts as
                    ' false; a visible isCancel later keeps the Edit button off.
                    isCancel.Visible = If(IsDBNull(dtStatus.Rows(0).Item("isCancel")), False, If(dtStatus.Rows(0).Item("isCancel") <= 0, False, True))
                    Inactive.Checked = If(IsDBNull(dtStatus.Rows(0).Item("inactive")), False, If(dtStatus.Rows(0).Item("inactive") <= 0, False, True))
                    inactuser.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("inactuser")), "", dtStatus.Rows(0).Item("inactuser"))
                    inactdttm.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("inactdttm")), "", dtStatus.Rows(0).Item("inactdttm"))
                    entruser.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("entruser")), "", dtStatus.Rows(0).Item("entruser"))
                    entrdttm.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("entrdttm")), "", dtStatus.Rows(0).Item("entrdttm"))
                    updtuser.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("updtuser")), "", dtStatus.Rows(0).Item("updtuser"))
                    updtdttm.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("updtdttm")), "", dtStatus.Rows(0).Item("updtdttm"))
                    cancuser.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("cancuser")), "", dtStatus.Rows(0).Item("cancuser"))
                    cancdttm.Text = IIf(IsDBNull(dtStatus.Rows(0).Item("cancdttm")), "", dtStatus.Rows(0).Item("cancdttm"))
                    If IsDBNull(dtStatus.Rows(0).Item("hsunit")) Then
                    Else
                        hsunit.Text = Trim(dtStatus.Rows(0).Item("hsunit"))
                    End If
                    If IsDBNull(dtStatus.Rows(0).Item("hsdesc")) Then
                    Else
                        hsdesc.Text = Trim(dtStatus.Rows(0).Item("hsdesc"))
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub ActiForm()
        ButtRefr()
        ' The code can be typed only for a new record; for an existing one it is the key in the
        ' update's where clause.
        hscode.ReadOnly = Not (AddMode >= 1 And CurRec <= 0)
        hsdesc.ReadOnly = Not AddMode >= 1
        hsunit.ReadOnly = Not AddMode >= 1
        ' The inactive box can be changed only while adding or editing.
        If AddMode = VariantType.Empty Then
            Cntr.Enabled = True
            Inactive.Enabled = False
        Else
            Cntr.Enabled = True
            Inactive.Enabled = True
            ' Focus goes to the description and then moves to the code when that field is
            ' editable, so a new record starts on the code and an edit starts on the description.
            hsdesc.Focus()

            If hscode.ReadOnly = True Then
            Else
                hscode.Focus()
            End If
        End If
    End Sub

    Private Sub ButtRefr()
        ' Everything starts off, so only the branch below decides what is enabled.
        cmdNew.Enabled = False : cmdEdt.Enabled = False
        cmdSav.Enabled = False : cmdRev.Enabled = False
        cmdExt.Enabled = True
        If AddMode = VariantType.Empty Then
            cmdNew.Enabled = AlowAdd
            ' Edit needs the right, a loaded code, and a record not shown as cancelled or locked.
            cmdEdt.Enabled = AlowEdt And CurRec > 0 And isCancel.Visible = False And islocked.Visible = False
            cmdSav.Enabled = False : cmdRev.Enabled = False
            cmdExt.Enabled = True
        Else
            cmdSav.Enabled = True : cmdRev.Enabled = True
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        hscode.Text = ""
        ' In add mode no stored code is loaded and AddMode is Null, so RefrForm takes its add-mode
        ' branch and clears the panel.
        CurRec = VariantType.Empty : AddMode = VariantType.Null
        RefrForm()
        ActiForm()
    End Sub

    Private Sub cmdEdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdt.Click
        ' Edit mode keeps the loaded values; CurRec stays Null, so the code field stays read-only
        ' and the save treats the code as existing.
        AddMode = VariantType.Null : CurRec = VariantType.Null : ActiForm()
    End Sub

    Private Sub cmdsav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSav.Click
        ' Apostrophes are removed because every value is later placed inside single-quoted SQL
        ' text; trimming makes all-blank input fail the checks below.
        hscode.Text = Trim(Replace(hscode.Text, "'", ""))
        hsdesc.Text = Trim(Replace(hsdesc.Text, "'", ""))
        hsunit.Text = Trim(Replace(hsunit.Text, "'", ""))

        misErrors = VariantType.Empty
        mErrMessage = ""

        ' Each check runs only if none before it failed, so the user sees one message at a time:
        ' code, then unit, then description.
        If misErrors <= 0 And Len(Trim(hscode.Text)) <= 0 Then
            MsgBox("Code not properly entered!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If
        If misErrors <= 0 And Len(Trim(hsunit.Text)) <= 0 Then
            MsgBox("Unit not properly entered!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If
        If misErrors <= 0 And Len(Trim(hsdesc.Text)) <= 0 Then
            MsgBox("Descripton not properly entered!", MsgBoxStyle.OkOnly, "WARNING")
            misErrors = misErrors + 1
        End If
        If misErrors > 0 Then
            hsdesc.Focus()
        Else
            mQuery = "hscode='" & Trim(hscode.Text) & "' "
            ' This first lookup matches any row with this code, cancelled or not.
            If check_tranexist(dsnCompType, dsnCompStr, "ICHSCodes", mQuery) = True Then
                ' Only a new record is refused, and only when a live row exists. Example: adding a
                ' code whose only row has iscancel 1 passes this test and skips the insert, and
                ' the update below then sets iscancel back to 0, reviving that row with the new
                ' unit and description.
                If CurRec <= 0 AndAlso check_tranexist(dsnCompType, dsnCompStr, "ICHSCodes", mQuery & "and (iscancel is null or iscancel<=0) ") Then
                    MsgBox("Code already exists!", MsgBoxStyle.OkOnly, "WARNING")
                    Return
                End If
            Else ' insert
                ' A code not yet in the table gets a bare row with its entry stamp; the update
                ' that follows fills in the other columns, so the two steps must run in this
                ' order.
                mQuery = "Insert Into ICHSCodes(hscode,"
                mQuery = mQuery & "iscancel,entruser,entrdttm) "
                mQuery = mQuery & "Values('" & Trim(hscode.Text) & "',"
                mQuery = mQuery & "0,'" & sUserId & "','" & Format(Now(), "yyyy-MM-dd HH:mm") & "'"
                mQuery = mQuery & ")"
                ' The result is treated as error text, blank meaning success; a failed insert
                ' stops before the update.
                mErrMessage = exec_sql(dsnCompType, dsnCompStr, mQuery)
                If Len(Trim(mErrMessage)) <= 0 Then
                    CurRec = VariantType.Null
                Else
                    MsgBox(mErrMessage)
                    Return
                End If
            End If
            If Len(Trim(mErrMessage)) <= 0 Then
                mQuery = "Update ICHSCodes Set "
                mQuery = mQuery & "hsunit='" & Trim(Replace(hsunit.Text, "'", "")) & "',"
                mQuery = mQuery & "hsdesc='" & Trim(Replace(hsdesc.Text, "'", "")) & "',"
                ' The inactive user and time come from the labels set in Inactive_CheckedChanged,
                ' or from the stored values RefrForm loaded if the box was not toggled.
                mQuery = mQuery & "inactive=" & IIf(Inactive.Checked, "1", "0") & ","
                If Inactive.Checked = True Then
                    mQuery = mQuery & "inactuser='" & inactuser.Text & "',inactdttm='" & inactdttm.Text & "',"
                Else
                    mQuery = mQuery & "inactuser='',inactdttm='',"
                End If
                ' Every save clears the cancel state and its stamps, and stamps the update user
                ' and time to the minute.
                mQuery = mQuery & "iscancel=0,cancuser='',cancdttm='',"
                mQuery = mQuery & "updtuser='" & sUserId & "',"
                mQuery = mQuery & "updtdttm='" & Format(Now(), "yyyy-MM-dd HH:mm") & "' "
                mQuery = mQuery & "where hscode='" & Trim(hscode.Text) & "' "
                mErrMessage = exec_sql(dsnCompType, dsnCompStr, mQuery)
                If Len(Trim(mErrMessage)) > 0 Then
                    MsgBox(mErrMessage)
                    Return
                End If

            End If
            ' After a successful save the form returns to browse mode with nothing loaded, and the
            ' grid is reloaded so the saved code appears.
            AddMode = VariantType.Empty : CurRec = VariantType.Empty
            hscode.Text = ""
            FindNow()
            RefrForm()
            ActiForm()
        End If
    End Sub

    Private Sub cmdrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRev.Click
        ' Unsaved input is discarded by returning to browse mode; nothing is written.
        CurRec = VariantType.Empty : AddMode = VariantType.Empty
        hscode.Text = ""
        FindNow()
        RefrForm()
        ActiForm()
    End Sub

    Private Sub Find_Now_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Find_Now.Click
        FindNow()
    End Sub

    Private Sub FindNow()
        ' The code field is cleared only in browse mode with nothing loaded, so searching while a
        ' record is loaded or being edited keeps it.
        If AddMode = VariantType.Empty And CurRec = VariantType.Empty Then hscode.Text = ""
        mFindQuery = "select HSCode,HSUnit,HSDesc from ICHSCodes "
        ' Rows with iscancel above zero are hidden; a null iscancel counts as not cancelled.
        mFindQuery = mFindQuery & "where (iscancel is null or iscancel<=0) "
        mFindCond = Trim(Replace(FindStr.Text, "'", ""))
        If Len(Trim(mFindCond)) = 0 Then
        Else
            ' The search text matches anywhere in the description, with apostrophes stripped for
            ' the same quoting reason as on save; an empty box lists every live code.
            mFindQuery = mFindQuery & "and HSDesc like '%" & Trim(mFindCond) & "%' "
        End If
        mFindQuery = mFindQuery & "order by HSCode "
        dtFindHelpData = getdata(dsnCompType, dsnCompStr, mFindQuery)
        ' Column setup must follow the binding because it addresses columns 0 to 2, which exist
        ' only once the three-column result is bound.
        GridFind.DataSource = dtFindHelpData.DefaultView
        SetupGridFindView()
    End Sub

    Private Sub SetupGridFindView()
        'this to set the headertext style 
        With GridFind.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GridFind.Font, FontStyle.Bold)
            .Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        With GridFind
            .ReadOnly = True 'this protect user key in new row and also edit the column
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single 'color row to separate
            .GridColor = Color.Black 'color row to separate
            .RowHeadersVisible = False 'this to hide rows select image
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = True
            .AllowUserToOrderColumns = True 'this for re-arrange column 
            ' Without this the grid would show a blank new row, and the HTML report would print it
            ' too.
            .AllowUserToAddRows = False 'this remove empty rows at bottom
            .AllowUserToDeleteRows = False
            .MultiSelect = True
            .Columns(0).Width = 70
            .Columns(0).DefaultCellStyle.BackColor = Color.Lavender
            .Columns(1).Width = 70
            .Columns(1).DefaultCellStyle.BackColor = Color.Lavender
            .Columns(2).Width = 200
            .Columns(2).DefaultCellStyle.BackColor = Color.Lavender

        End With
    End Sub

    Private Sub Findstr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindStr.TextChanged
        ' The grid is queried again on every change to the search text.
        FindNow()
    End Sub

    Private Sub GridFind_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFind.CellDoubleClick

        If GridFind.Rows.Count > 0 Then
            ' RowIndex is -1 when a header is double-clicked, and that case is ignored.
            If e.RowIndex >= 0 Then
                With GridFind
                    ' A null code cell leaves the code field unchanged.
                    If IsDBNull(.Rows(e.RowIndex).Cells("hscode").Value) Then
                    Else
                        hscode.Text = Trim(.Rows(e.RowIndex).Cells("hscode").Value)
                    End If
                End With
            End If
            If Len(Trim(hscode.Text)) <> 0 Then
                ' The chosen code is loaded in browse mode even if an add or edit was in progress,
                ' and that unsaved input is dropped.
                CurRec = VariantType.Null : AddMode = VariantType.Empty
                RefrForm()
                ActiForm()
            End If
        End If
    End Sub

    Private Sub Inactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inactive.CheckedChanged
        ' Stamps are set only while adding or editing, so when RefrForm sets the box for a loaded
        ' record, the stored inactive user and time are not overwritten.
        If AddMode >= 1 Then
            If Inactive.Checked = True Then
                inactuser.Text = sUserId
                ' Now becomes text in the current culture's date format, and the save writes that
                ' text as is to inactdttm.
                inactdttm.Text = Now()
            Else
                inactuser.Text = ""
                inactdttm.Text = ""
            End If
        End If
    End Sub

    Private Sub cmdext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExt.Click
        Me.Close()
    End Sub

    Private Sub GridFind_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFind.CellContentClick
    End Sub

    Private Sub cmdPrvw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrvw.Click
        Dim mHTM As String
        sIsErrors = 0

        If sIsErrors > 0 Then

        Else
            ' The report covers the grid as it stands, so the current search filter and sort
            ' apply.
            If GridFind.Rows.Count <= 0 Then
                Me.Cursor = Cursors.Default
                MsgBox("Data not exist for selected criteria")
            Else
                Me.Cursor = Cursors.Default
                ' The HTML is built in memory and shown in a modal preview form; nothing is
                ' written to disk.
                mHTM = ConvertToHtmlFile()
                Me.Cursor = Cursors.Default
                Dim frmPreview As New ShowHTMLRpt
                With frmPreview
                    .WebBrowser1.DocumentText = mHTM
                    .ShowDialog()
                End With
            End If
        End If
    End Sub

    Private Function ConvertToHtmlFile() As String
        Dim sb As New System.Text.StringBuilder
        sb.Append("<html xmlns='http://www.w3.org/1999/xhtml'>")
        sb.Append("<head>")
        sb.Append("<title>")
        sb.Append("</title>")
        sb.Append("<style>")
        sb.Append("p.ex1 {")
        sb.Append("padding-bottom: 25px;")
        sb.Append("}")
        sb.Append("</style>")
        sb.Append("</head>")
        sb.Append("<body>")
        sb.Append("<br />")
        sb.Append("<center><h1>" & scompnameprint & "</center></h1>")
        sb.Append("<center><h3>" & "HS Codes" & "</center></h3>")
        sb.Append("<br />")
        ' Columns are chosen by a substring test of their upper-case names against this list; the
        ' grid's HSCode, HSUnit and HSDesc columns match, and a column named ROWID would be
        ' right-aligned.
        Dim PrintColumns As String = "ROWID,HSCODE,HSUNIT,HSDESC"
        Dim RightColumns As String = "ROWID"
        sb.Append("<p class='ex1'>")
        sb.Append("<table width='100%' align='center' border='1px' cellpadding='5' cellspacing='0' ")
        sb.Append("style='border: solid 1px blue; font-size: x-small;'>")
        sb.Append("<tr align='center' valign='top'>")
        ' Columns are read by collection index, so a user's drag-reordering of grid columns does
        ' not change the report's column order.
        For columnHeader As Integer = 0 To GridFind.Columns.Count - 1
            If PrintColumns.Contains(GridFind.Columns(columnHeader).Name.ToUpper) Then
                sb.Append("<td align='center' valign='top' style='border: solid 1px blue;'>")
                sb.Append(GridFind.Columns(columnHeader).HeaderText)
                sb.Append("</td>")
            End If
        Next
        sb.Append("</tr>")
        ' Rows follow the grid's current order, so a sort made by clicking a header carries into
        ' the report.
        For rowCount As Integer = 0 To GridFind.Rows.Count - 1
            sb.Append("<tr align='left' valign='top'>")
            For columnCount As Integer = 0 To GridFind.Columns.Count - 1
                If PrintColumns.Contains(GridFind.Columns(columnCount).Name.ToUpper) Then
                    If RightColumns.Contains(GridFind.Columns(columnCount).Name.ToUpper) Then
                        sb.Append("<td align='right' valign='top' style='border: solid 1px blue;'>")
                        ' A null or blank cell gets a non-breaking space, so the cell still draws
                        ' its border.
                        If IsDBNull(GridFind.Rows(rowCount).Cells(columnCount).Value) Then
                            sb.Append("&nbsp")
                        Else
                            If Len(Trim(GridFind.Rows(rowCount).Cells(columnCount).Value)) <= 0 Then
                                sb.Append("&nbsp")
                            Else
                                sb.Append(GridFind.Rows(rowCount).Cells(columnCount).Value)
                            End If
                        End If
                        sb.Append("</td>")
                    Else
                        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
                        If IsDBNull(GridFind.Rows(rowCount).Cells(columnCount).Value) Then
                            sb.Append("&nbsp")
                        Else
                            If Len(Trim(GridFind.Rows(rowCount).Cells(columnCount).Value)) <= 0 Then
                                sb.Append("&nbsp")
                            Else
                                sb.Append(GridFind.Rows(rowCount).Cells(columnCount).Value)
                            End If
                        End If
                        sb.Append("</td>")
                    End If
                End If
            Next
            sb.Append("</tr>")
        Next
        sb.Append("</table>")
        sb.Append("</p>")
        sb.Append("</body>")
        sb.Append("</html>")
        ConvertToHtmlFile = sb.ToString
    End Function

End Class
