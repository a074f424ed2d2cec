' Edits a list of log-deletion entries (folder path, period value, period unit and file pattern)
' held in the DELLOG table of the SQLite file delLog.db in the executable's folder. On load the
' form takes a lock by inserting its program name into an empty ACTIVEFLG table. It then reads
' DELLOG joined with UNIT into four parallel arrays and shows 16 of them at a time in fixed label
' rows, offset by VScrollBar1.Value. A set of editor controls moves over the selected row, and
' their change handlers write each edit straight into the arrays and that row's labels. Add,
' delete and folder selection change only the arrays; the save menu rewrites the whole DELLOG
' table from them in one transaction and closes the form, and disposal removes the lock row if
' this instance inserted it.
Imports System.Data.SQLite

Public Class frmDelLog

    ''' ***************************************************************************
    ''' <名称>  frmDelLog_Disposed()
    ''' <機能>  フォーム終了時に実行する
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub frmDelLog_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Dim cds As New clsGetDataSQLite
        ' This releases the flag that frmDelLog_Load inserted. Where Load stopped before inserting
        ' it, the row belongs to another instance or job and stays. A row left behind makes the
        ' next start stop at the lock check in Load.
        If Not m_blnActive Then
            Return
        End If
        cds.gsub_repSQLite("DELETE FROM ACTIVEFLG WHERE PROGRAMNAME = '" & mcst_strProgramName & "'")
    End Sub

    ''' ***************************************************************************
    ''' <名称>  frmDelLog_Load()
    ''' <機能>  画面初期表示を行う
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub frmDelLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cds As New clsGetDataSQLite
        Dim clsLog As New clsPutLog()
        Dim strErrLOG As String = ""

        Dim dtsValue As DataSet
        Dim intIndex As Integer
        Dim intTopBase As Integer

        ' The program name is used as the window title, as the ACTIVEFLG key checked below and
        ' removed in frmDelLog_Disposed, and as the caption of message boxes.
        Text = mcst_strProgramName

        ' msub_setValue builds its connection string from this path, so it must be set before any
        ' save.
        g_strDBN = My.Application.Info.DirectoryPath & "\delLog.db"

        Try
            ' A failure here, such as a missing ACTIVEFLG table, goes to the outer Catch. It is
            ' logged there and ends Load without taking the lock.
            dtsValue = cds.gfnc_odsGetData("SELECT PROGRAMNAME FROM ACTIVEFLG", False)

            Try
                ' Any row counts as a lock. Only an empty table falls through to inserting this
                ' program's name.
                If dtsValue.Tables(0).Rows.Count >= 1 Then
                    'ACTIVEフラグに値がある場合
                    Select Case dtsValue.Tables(0).Rows(0)(0).ToString().Trim()
                        ' Only the first ACTIVEFLG row is checked, with spaces trimmed. Its value
                        ' decides which message is logged, and both branches stop loading.
                        Case mcst_strProgramName
                            'ACTIVEフラグに自分自身の値がある場合は、重複起動でエラー終了
                            strErrLOG = strErrLOG & "■ " & Format(Now(), "yyyy/MM/dd HH:mm:ss") & " ================================="
                            strErrLOG = strErrLOG & vbCrLf
                            strErrLOG = strErrLOG & " 重複起動につき処理中断" & vbCrLf
                            strErrLOG = strErrLOG & vbCrLf
                            '取得した内容をログ出力
                            clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
                            ' Returning ends only this Load handler. The form still opens, DELLOG
                            ' is not read, and m_blnActive stays False, so frmDelLog_Disposed
                            ' leaves the existing ACTIVEFLG row in place.
                            Return
                        Case Else
                            'ACTIVEフラグに自分自身以外の値がある場合は、重複起動でエラー終了
                            strErrLOG = strErrLOG & "■ " & Format(Now(), "yyyy/MM/dd HH:mm:ss") & " ================================="
                            strErrLOG = strErrLOG & vbCrLf
                            strErrLOG = strErrLOG & " 他の作業中につき処理中断" & vbCrLf
                            strErrLOG = strErrLOG & vbCrLf
                            '取得した内容をログ出力
                            clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
                            Return
                    End Select
                Else
                    'ACTIVEフラグに値がない場合、自分自身でSQLite起動中にする
                    cds.gsub_repSQLite("INSERT INTO ACTIVEFLG VALUES ('" & mcst_strProgramName & "')", m_blnActive)
                    ' A failed insert has been shown already; without the lock the list stays empty.
                    If Not m_blnActive Then
                        Return
                    End If
                End If

            Catch ex As Exception
                ' Errors raised while checking the lock row or inserting it end here. The entry
                ' carries the exception message instead of a fixed text.
                strErrLOG = strErrLOG & "■ " & Format(Now(), "yyyy/MM/dd HH:mm:ss") & " ================================="
                strErrLOG = strErrLOG & vbCrLf
                strErrLOG = strErrLOG & ex.Message.ToString() & vbCrLf
                strErrLOG = strErrLOG & vbCrLf
                '取得した内容をログ出力
                clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
                Return
            End Try

        Catch ex As Exception
            ' Catches a failed ACTIVEFLG query, using the same entry layout as above.
            strErrLOG = strErrLOG & "■ " & Format(Now(), "yyyy/MM/dd HH:mm:ss") & " ================================="
            strErrLOG = strErrLOG & vbCrLf
            strErrLOG = strErrLOG & ex.Message.ToString() & vbCrLf
            strErrLOG = strErrLOG & vbCrLf
            '取得した内容をログ出力
            clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
            Return
        End Try

        'ログ設定期間を取得
        m_intIndex = 0

        ' This is reached only with the lock held. Columns arrive as path, interval, unit name and
        ' pattern, and the loop below copies row n into slot n of each array.
        dtsValue = cds.gfnc_odsGetData(mfnc_sqlGetData, False)

        ' m_intValueCNT holds the highest array index, not the row count. Three rows give 2,
        ' and the arrays get bounds 0 to 2. No rows give -1, so the first entry added goes to
        ' slot 0.
        m_intValueCNT = dtsValue.Tables(0).Rows.Count - 1
        ' An empty result skips the whole block. The arrays keep their single initial slot, no
        ' label or editor is filled, and msub_setAddStyle is not called.
        If dtsValue.Tables(0).Rows.Count > 0 Then
            ' ReDim without Preserve replaces the one-slot starting arrays with arrays of exactly
            ' m_intValueCNT + 1 slots.
            ReDim m_strPath(m_intValueCNT)
            ReDim m_strValue(m_intValueCNT)
            ReDim m_strUnit(m_intValueCNT)
            ReDim m_strWild(m_intValueCNT)

            For intIndex = 0 To m_intValueCNT
                m_strPath(intIndex) = dtsValue.Tables(0).Rows(intIndex)(0).ToString()
                m_strValue(intIndex) = dtsValue.Tables(0).Rows(intIndex)(1).ToString()
                m_strUnit(intIndex) = dtsValue.Tables(0).Rows(intIndex)(2).ToString()
                m_strWild(intIndex) = dtsValue.Tables(0).Rows(intIndex)(3).ToString()
            Next

            ' Starting at scroll position 0 makes row 00 show slot 0 when msub_setList fills the
            ' labels.
            VScrollBar1.Value = 0

            msub_setList()

            ' Rows 00 to 15 show slots Value to Value + 15. With 20 entries m_intValueCNT is 19
            ' and Maximum becomes 4, so a value of 4 puts slot 19 on row 15. With 16 or fewer
            ' entries the range stays at 0.
            If m_intValueCNT > mcst_intListCNT Then
                VScrollBar1.Maximum = m_intValueCNT - mcst_intListCNT
            Else
                VScrollBar1.Maximum = 0
            End If


            ' The editors are placed 16 pixels per row below lblPath00, one pixel higher. If
            ' lblPath00.Top were 55, row 0 gives 54 and row 3 gives 55 + 48 - 1 = 102. ddlUnit
            ' sits one further pixel up.
            intTopBase = lblPath00.Top + (m_intIndex * 16) - 1

            cmdFolderBrowser.Top = intTopBase
            txtValue.Top = intTopBase
            ddlUnit.Top = intTopBase - 1
            txtWild.Top = intTopBase

            ' Setting txtValue and txtWild fires their TextChanged handlers, and a changed ddlUnit
            ' selection fires its handler. Each stores the trimmed text back into the same slot
            ' and onto the row's label.
            txtValue.Text = m_strValue(m_intIndex + VScrollBar1.Value)
            ddlUnit.Text = m_strUnit(m_intIndex + VScrollBar1.Value)
            txtWild.Text = m_strWild(m_intIndex + VScrollBar1.Value)

            ' Clears the add inputs and leaves them enabled only while fewer than 16 entries
            ' exist.
            msub_setAddStyle()
            ' Highlights the path label of the row the editors now cover.
            lblPath00.BackColor = Color.LightYellow

        End If

    End Sub

    ''' ***************************************************************************
    ''' <名称>  msub_setList()
    ''' <機能>  表示用ラベルに配列の値をセットする
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub msub_setList()

        ' Row k shows slot k + VScrollBar1.Value for k = 0 to 15. With fewer entries, the first
        ' slot past the end throws IndexOutOfRangeException. The empty Catch swallows it, so that
        ' row and every row below keep whatever text they had. With 5 entries and scroll 0, rows
        ' 00 to 04 are filled and rows 05 to 15 are left as they were. For that reason the delete
        ' handler blanks the row that falls empty.
        Try
            lblPath00.Text = m_strPath(0 + VScrollBar1.Value)
            lblValue00.Text = m_strValue(0 + VScrollBar1.Value)
            lblUnit00.Text = m_strUnit(0 + VScrollBar1.Value)
            lblWild00.Text = m_strWild(0 + VScrollBar1.Value)

            lblPath01.Text = m_strPath(1 + VScrollBar1.Value)
            lblValue01.Text = m_strValue(1 + VScrollBar1.Value)
            lblUnit01.Text = m_strUnit(1 + VScrollBar1.Value)
            lblWild01.Text = m_strWild(1 + VScrollBar1.Value)

            lblPath02.Text = m_strPath(2 + VScrollBar1.Value)
            lblValue02.Text = m_strValue(2 + VScrollBar1.Value)
            lblUnit02.Text = m_strUnit(2 + VScrollBar1.Value)
            lblWild02.Text = m_strWild(2 + VScrollBar1.Value)

            lblPath03.Text = m_strPath(3 + VScrollBar1.Value)
            lblValue03.Text = m_strValue(3 + VScrollBar1.Value)
            lblUnit03.Text = m_strUnit(3 + VScrollBar1.Value)
            lblWild03.Text = m_strWild(3 + VScrollBar1.Value)

            lblPath04.Text = m_strPath(4 + VScrollBar1.Value)
            lblValue04.Text = m_strValue(4 + VScrollBar1.Value)
            lblUnit04.Text = m_strUnit(4 + VScrollBar1.Value)
            lblWild04.Text = m_strWild(4 + VScrollBar1.Value)

            lblPath05.Text = m_strPath(5 + VScrollBar1.Value)
            lblValue05.Text = m_strValue(5 + VScrollBar1.Value)
            lblUnit05.Text = m_strUnit(5 + VScrollBar1.Value)
            lblWild05.Text = m_strWild(5 + VScrollBar1.Value)

            lblPath06.Text = m_strPath(6 + VScrollBar1.Value)
            lblValue06.Text = m_strValue(6 + VScrollBar1.Value)
            lblUnit06.Text = m_strUnit(6 + VScrollBar1.Value)
            lblWild06.Text = m_strWild(6 + VScrollBar1.Value)

            lblPath07.Text = m_strPath(7 + VScrollBar1.Value)
            lblValue07.Text = m_strValue(7 + VScrollBar1.Value)
            lblUnit07.Text = m_strUnit(7 + VScrollBar1.Value)
            lblWild07.Text = m_strWild(7 + VScrollBar1.Value)

            lblPath08.Text = m_strPath(8 + VScrollBar1.Value)
            lblValue08.Text = m_strValue(8 + VScrollBar1.Value)
            lblUnit08.Text = m_strUnit(8 + VScrollBar1.Value)
            lblWild08.Text = m_strWild(8 + VScrollBar1.Value)

            lblPath09.Text = m_strPath(9 + VScrollBar1.Value)
            lblValue09.Text = m_strValue(9 + VScrollBar1.Value)
            lblUnit09.Text = m_strUnit(9 + VScrollBar1.Value)
            lblWild09.Text = m_strWild(9 + VScrollBar1.Value)

            lblPath10.Text = m_strPath(10 + VScrollBar1.Value)
            lblValue10.Text = m_strValue(10 + VScrollBar1.Value)
            lblUnit10.Text = m_strUnit(10 + VScrollBar1.Value)
            lblWild10.Text = m_strWild(10 + VScrollBar1.Value)

            lblPath11.Text = m_strPath(11 + VScrollBar1.Value)
            lblValue11.Text = m_strValue(11 + VScrollBar1.Value)
            lblUnit11.Text = m_strUnit(11 + VScrollBar1.Value)
            lblWild11.Text = m_strWild(11 + VScrollBar1.Value)

            lblPath12.Text = m_strPath(12 + VScrollBar1.Value)
            lblValue12.Text = m_strValue(12 + VScrollBar1.Value)
            lblUnit12.Text = m_strUnit(12 + VScrollBar1.Value)
            lblWild12.Text = m_strWild(12 + VScrollBar1.Value)

            lblPath13.Text = m_strPath(13 + VScrollBar1.Value)
            lblValue13.Text = m_strValue(13 + VScrollBar1.Value)
            lblUnit13.Text = m_strUnit(13 + VScrollBar1.Value)
            lblWild13.Text = m_strWild(13 + VScrollBar1.Value)

            lblPath14.Text = m_strPath(14 + VScrollBar1.Value)
            lblValue14.Text = m_strValue(14 + VScrollBar1.Value)
            lblUnit14.Text = m_strUnit(14 + VScrollBar1.Value)
            lblWild14.Text = m_strWild(14 + VScrollBar1.Value)

            ' Row 15 is the last row; mcst_intListCNT holds 15.
            lblPath15.Text = m_strPath(mcst_intListCNT + VScrollBar1.Value)
            lblValue15.Text = m_strValue(mcst_intListCNT + VScrollBar1.Value)
            lblUnit15.Text = m_strUnit(mcst_intListCNT + VScrollBar1.Value)
            lblWild15.Text = m_strWild(mcst_intListCNT + VScrollBar1.Value)

        Catch ex As Exception

        End Try

    End Sub

    ''' ***************************************************************************
    ''' <名称>  mfnc_sqlGetData()
    ''' <機能>  取得SQL生成
    ''' <返値>  String SQL文
    ''' ***************************************************************************
    Private Function mfnc_sqlGetData() As String
        Dim strRetSQL As String = ""

        ' The column order PATH, INTERVAL, UNITNAME, WILDCARD is read by position in frmDelLog_Load.
        ' The inner join on UNIT skips DELLOG rows without a matching unit, and a save deletes the
        ' whole table. Rows come back sorted by path, not in entry order.
        strRetSQL = strRetSQL & "SELECT   D.PATH" & vbCrLf
        strRetSQL = strRetSQL & "        ,D.INTERVAL" & vbCrLf
        strRetSQL = strRetSQL & "        ,U.UNITNAME" & vbCrLf
        strRetSQL = strRetSQL & "        ,D.WILDCARD" & vbCrLf
        strRetSQL = strRetSQL & "FROM     DELLOG D" & vbCrLf
        strRetSQL = strRetSQL & "        ,UNIT   U" & vbCrLf
        strRetSQL = strRetSQL & "WHERE    D.UNIT = U.UNIT" & vbCrLf
        strRetSQL = strRetSQL & "ORDER BY D.PATH"


        mfnc_sqlGetData = strRetSQL
    End Function

    ''' ***************************************************************************
    ''' <名称>  lblPath-Click()
    ''' <機能>  選択された行の値を操作用テキストにセットする
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub lblPath00_Click(sender As Object, e As EventArgs) _
        Handles lblPath00.Click, lblValue00.Click, lblWild00.Click, _
                lblPath01.Click, lblValue01.Click, lblWild01.Click, _
                lblPath02.Click, lblValue02.Click, lblWild02.Click, _
                lblPath03.Click, lblValue03.Click, lblWild03.Click, _
                lblPath04.Click, lblValue04.Click, lblWild04.Click, _
                lblPath05.Click, lblValue05.Click, lblWild05.Click, _
                lblPath06.Click, lblValue06.Click, lblWild06.Click, _
                lblPath07.Click, lblValue07.Click, lblWild07.Click, _
                lblPath08.Click, lblValue08.Click, lblWild08.Click, _
                lblPath09.Click, lblValue09.Click, lblWild09.Click, _
                lblPath10.Click, lblValue10.Click, lblWild10.Click, _
                lblPath11.Click, lblValue11.Click, lblWild11.Click, _
                lblPath12.Click, lblValue12.Click, lblWild12.Click, _
                lblPath13.Click, lblValue13.Click, lblWild13.Click, _
                lblPath14.Click, lblValue14.Click, lblWild14.Click, _
                lblPath15.Click, lblValue15.Click, lblWild15.Click, _
                lblUnit00.Click, lblUnit01.Click, lblUnit02.Click, _
                lblUnit03.Click, lblUnit04.Click, lblUnit05.Click, _
                lblUnit06.Click, lblUnit07.Click, lblUnit08.Click, _
                lblUnit09.Click, lblUnit10.Click, lblUnit11.Click, _
                lblUnit12.Click, lblUnit13.Click, lblUnit14.Click, _
                lblUnit15.Click

        Dim strName As String = ""

        Dim intTopBase As Integer
        Dim colColor As Color
        Dim intIndex As Integer

        ' sender is typed Object, so .name is resolved at run time. Every handled control is a
        ' label whose name ends in a two-digit row number.
        strName = sender.name
        ' Mid takes the last two characters. For lblValue07 (length 10) it starts at position 9
        ' and yields "07", so intIndex is 7. All four labels of one row give the same number.
        intIndex = CInt(Mid(strName, strName.Length - 1, 2))

        ' Clicks on empty rows past the last entry are ignored, and the selection stays. With 5
        ' entries (m_intValueCNT = 4), a click on row 6 returns here.
        If m_intValueCNT < intIndex + VScrollBar1.Value Then
            Return
        End If
        ' m_intIndex is updated before the editor texts change below. The change handlers those
        ' assignments fire therefore store into the newly selected slot, not the previous one.
        m_intIndex = intIndex

        ' Uses the same placement as frmDelLog_Load, which moves the editors onto the clicked row.
        intTopBase = lblPath00.Top + (m_intIndex * 16) - 1

        cmdFolderBrowser.Top = intTopBase
        txtValue.Top = intTopBase
        ddlUnit.Top = intTopBase - 1
        txtWild.Top = intTopBase

        txtValue.Text = m_strValue(m_intIndex + VScrollBar1.Value)
        ddlUnit.Text = m_strUnit(m_intIndex + VScrollBar1.Value)
        txtWild.Text = m_strWild(m_intIndex + VScrollBar1.Value)


        ' colColor is declared but never given a value, so it holds Color.Empty. A BackColor of
        ' Color.Empty makes each path label take its parent's background again before the chosen
        ' row is highlighted.
        lblPath00.BackColor = colColor
        lblPath01.BackColor = colColor
        lblPath02.BackColor = colColor
        lblPath03.BackColor = colColor
        lblPath04.BackColor = colColor
        lblPath05.BackColor = colColor
        lblPath06.BackColor = colColor
        lblPath07.BackColor = colColor
        lblPath08.BackColor = colColor
        lblPath09.BackColor = colColor
        lblPath10.BackColor = colColor
        lblPath11.BackColor = colColor
        lblPath12.BackColor = colColor
        lblPath13.BackColor = colColor
        lblPath14.BackColor = colColor
        lblPath15.BackColor = colColor

        ' Only the path label of the chosen row is highlighted; its value, unit and pattern labels
        ' keep their colour.
        Select Case m_intIndex
            Case 0
                lblPath00.BackColor = Color.LightYellow
            Case 1
                lblPath01.BackColor = Color.LightYellow
            Case 2
                lblPath02.BackColor = Color.LightYellow
            Case 3
                lblPath03.BackColor = Color.LightYellow
            Case 4
                lblPath04.BackColor = Color.LightYellow
            Case 5
                lblPath05.BackColor = Color.LightYellow
            Case 6
                lblPath06.BackColor = Color.LightYellow
            Case 7
                lblPath07.BackColor = Color.LightYellow
            Case 8
                lblPath08.BackColor = Color.LightYellow
            Case 9
                lblPath09.BackColor = Color.LightYellow
            Case 10
                lblPath10.BackColor = Color.LightYellow
            Case 11
                lblPath11.BackColor = Color.LightYellow
            Case 12
                lblPath12.BackColor = Color.LightYellow
            Case 13
                lblPath13.BackColor = Color.LightYellow
            Case 14
                lblPath14.BackColor = Color.LightYellow
            Case 15
                lblPath15.BackColor = Color.LightYellow
        End Select


    End Sub

    ''' ***************************************************************************
    ''' <名称>  cmdFolderBrowserExplorer()
    ''' <機能>  ログ格納フォルダの選択を行う
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub cmdFolderBrowser_Click(sender As Object, e As EventArgs) Handles cmdFolderBrowser.Click
        Dim strLogPath As String

        ' With no entry in the list there is no row to write to.
        If m_intValueCNT < 0 Then
            Return
        End If

        ' FolderBrowserDialog1 is shared with cmdAddFolderBrowser_Click, so it opens on whichever
        ' folder either button chose last.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            strLogPath = FolderBrowserDialog1.SelectedPath.ToString()
            ' A blank selection leaves both the slot and the label unchanged.
            If strLogPath.Trim().Length = 0 Then
                Return
            End If
            ' The slot is the on-screen row plus the scroll offset, while the label set below is
            ' chosen by the row alone. The path is stored untrimmed here and is trimmed only when
            ' mfnc_sqlInsert builds the statement.
            m_strPath(m_intIndex + VScrollBar1.Value) = strLogPath

            Select Case m_intIndex
                Case 0
                    lblPath00.Text = strLogPath
                Case 1
                    lblPath01.Text = strLogPath
                Case 2
                    lblPath02.Text = strLogPath
                Case 3
                    lblPath03.Text = strLogPath
                Case 4
                    lblPath04.Text = strLogPath
                Case 5
                    lblPath05.Text = strLogPath
                Case 6
                    lblPath06.Text = strLogPath
                Case 7
                    lblPath07.Text = strLogPath
                Case 8
                    lblPath08.Text = strLogPath
                Case 9
                    lblPath09.Text = strLogPath
                Case 10
                    lblPath10.Text = strLogPath
                Case 11
                    lblPath11.Text = strLogPath
                Case 12
                    lblPath12.Text = strLogPath
                Case 13
                    lblPath13.Text = strLogPath
                Case 14
                    lblPath14.Text = strLogPath
                Case 15
                    lblPath15.Text = strLogPath
            End Select
        End If

    End Sub

    ''' ***************************************************************************
    ''' <名称>  txtValue_Click()
    ''' <機能>  以下イベンドで値を全選択する
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub txtValue_Click(sender As Object, e As EventArgs) Handles txtValue.Click
        ' Selecting all text on click and on focus means typing replaces the whole period value.
        txtValue.SelectAll()
    End Sub

    Private Sub txtValue_GotFocus(sender As Object, e As EventArgs) Handles txtValue.GotFocus
        txtValue.SelectAll()
    End Sub

    ''' ***************************************************************************
    ''' <名称>  txtValue_TextChanged()
    ''' <機能>  配列に値をセットする
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub txtValue_TextChanged(sender As Object, e As EventArgs) Handles txtValue.TextChanged
        ' Runs on every change, including those made by code in Load, in the click handler and in
        ' delete. The text is trimmed before storage, so a box showing "  7 " stores "7".
        Dim strValue As String = txtValue.Text.Trim()

        ' With no entry in the list there is no row to write to.
        If m_intValueCNT < 0 Then
            Return
        End If

        ' When the bound already equals m_intValueCNT, this leaves the array as it is. Any other
        ' bound is grown or cut to it, with existing values kept.
        ReDim Preserve m_strValue(m_intValueCNT)

        m_strValue(m_intIndex + VScrollBar1.Value) = strValue

        ' The label is picked by on-screen row, without the scroll offset that the slot above
        ' includes.
        Select Case m_intIndex
            Case 0
                lblValue00.Text = strValue
            Case 1
                lblValue01.Text = strValue
            Case 2
                lblValue02.Text = strValue
            Case 3
                lblValue03.Text = strValue
            Case 4
                lblValue04.Text = strValue
            Case 5
                lblValue05.Text = strValue
            Case 6
                lblValue06.Text = strValue
            Case 7
                lblValue07.Text = strValue
            Case 8
                lblValue08.Text = strValue
            Case 9
                lblValue09.Text = strValue
            Case 10
                lblValue10.Text = strValue
            Case 11
                lblValue11.Text = strValue
            Case 12
                lblValue12.Text = strValue
            Case 13
                lblValue13.Text = strValue
            Case 14
                lblValue14.Text = strValue
            Case 15
                lblValue15.Text = strValue
        End Select

    End Sub

    ''' ***************************************************************************
    ''' <名称>  Wild_Click()
    ''' <機能>  以下イベンドで値を全選択する
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub txtWild_Click(sender As Object, e As EventArgs) Handles txtWild.Click
        txtWild.SelectAll()
    End Sub

    Private Sub txtWild_GotFocus(sender As Object, e As EventArgs) Handles txtWild.GotFocus
        txtWild.SelectAll()
    End Sub

    ''' ***************************************************************************
    ''' <名称>  txtWild_TextChanged()
    ''' <機能>  配列に値をセットする
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub txtWild_TextChanged(sender As Object, e As EventArgs) Handles txtWild.TextChanged
        ' Works the same way as txtValue_TextChanged, for the file pattern. The trimmed text goes
        ' into slot m_intIndex + VScrollBar1.Value and onto the row's pattern label.
        Dim strValue As String = txtWild.Text.Trim()

        ' With no entry in the list there is no row to write to.
        If m_intValueCNT < 0 Then
            Return
        End If

        ReDim Preserve m_strWild(m_intValueCNT)

        m_strWild(m_intIndex + VScrollBar1.Value) = strValue

        Select Case m_intIndex
            Case 0
                lblWild00.Text = strValue
            Case 1
                lblWild01.Text = strValue
            Case 2
                lblWild02.Text = strValue
            Case 3
                lblWild03.Text = strValue
            Case 4
                lblWild04.Text = strValue
            Case 5
                lblWild05.Text = strValue
            Case 6
                lblWild06.Text = strValue
            Case 7
                lblWild07.Text = strValue
            Case 8
                lblWild08.Text = strValue
            Case 9
                lblWild09.Text = strValue
            Case 10
                lblWild10.Text = strValue
            Case 11
                lblWild11.Text = strValue
            Case 12
                lblWild12.Text = strValue
            Case 13
                lblWild13.Text = strValue
            Case 14
                lblWild14.Text = strValue
            Case 15
                lblWild15.Text = strValue
        End Select
    End Sub

    ''' ***************************************************************************
    ''' <名称>  ddlUnit_SelectedIndexChanged()
    ''' <機能>  配列に値をセットする
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub ddlUnit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlUnit.SelectedIndexChanged

        ' Reads Text, so the unit is stored as its display name; mfnc_sqlInsert maps that name to
        ' a numeric code on save.
        Dim strValue As String = ddlUnit.Text.Trim()

        ' With no entry in the list there is no row to write to.
        If m_intValueCNT < 0 Then
            Return
        End If

        ReDim Preserve m_strUnit(m_intValueCNT)

        m_strUnit(m_intIndex + VScrollBar1.Value) = strValue

        Select Case m_intIndex
            Case 0
                lblUnit00.Text = strValue
            Case 1
                lblUnit01.Text = strValue
            Case 2
                lblUnit02.Text = strValue
            Case 3
                lblUnit03.Text = strValue
            Case 4
                lblUnit04.Text = strValue
            Case 5
                lblUnit05.Text = strValue
            Case 6
                lblUnit06.Text = strValue
            Case 7
                lblUnit07.Text = strValue
            Case 8
                lblUnit08.Text = strValue
            Case 9
                lblUnit09.Text = strValue
            Case 10
                lblUnit10.Text = strValue
            Case 11
                lblUnit11.Text = strValue
            Case 12
                lblUnit12.Text = strValue
            Case 13
                lblUnit13.Text = strValue
            Case 14
                lblUnit14.Text = strValue
            Case 15
                lblUnit15.Text = strValue
        End Select

    End Sub

    ''' ***************************************************************************
    ''' <名称>  バージョン情報AToolStripMenuItem_Click()
    ''' <機能>  ヘルプ　バージョン情報開く
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub バージョン情報AToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                Handles バージョン情報AToolStripMenuItem.Click

        ' Opens the default frmAbout instance modally, and this form waits until it is closed.
        frmAbout.ShowDialog()

    End Sub

    ''' ***************************************************************************
    ''' <名称>  目次CToolStripMenuItem_Click()
    ''' <機能>  ヘルプ　目次表示
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub 目次CToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 目次CToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://loghelp.example/help/delLog_1_0/help_frame.html")
    End Sub

    ''' ***************************************************************************
    ''' <名称>  終了QToolStripMenuItem_Click()
    ''' <機能>  フォーム終了処理
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub 終了QToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了QToolStripMenuItem.Click
        ' Closing without saving discards every in-memory edit, because DELLOG is changed only by
        ' msub_setValue.
        Close()
    End Sub

    ''' ***************************************************************************
    ''' <名称>  msub_setValue()
    ''' <機能>  ログ設定を登録する
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub msub_setValue(ByRef blnSuccess As Boolean)
        Dim intIndex As Integer

        ' The connection uses g_strDBN, set in frmDelLog_Load. The Using block disposes the
        ' connection even if the Close in Finally fails.
        Using cn As New SQLiteConnection(
            "Version=3;Data Source=" & g_strDBN & ";New=True;Compress=True;")
            Try
                cn.Open()
                ' The delete and every insert share this one transaction. DELLOG is therefore
                ' either fully replaced by the array contents or, after any error, left as it was.
                Using txn As SQLiteTransaction = cn.BeginTransaction()
                    Try
                        'ログ設定削除
                        Using cmd As New SQLiteCommand(mfnc_sqlDelete, cn)
                            ' Each command is bound to txn, so its change is part of the commit or
                            ' rollback below.
                            cmd.Transaction = txn
                            cmd.ExecuteNonQuery()
                        End Using

                        ' Runs one INSERT per slot. With m_intValueCNT at -1 the loop does not
                        ' run, and the commit leaves DELLOG empty.
                        For intIndex = 0 To m_intValueCNT
                            Using cmd As New SQLiteCommand(mfnc_sqlInsert(intIndex), cn)
                                cmd.Transaction = txn
                                cmd.ExecuteNonQuery()
                            End Using
                        Next

                        'ログ設定登録

                        txn.Commit()
                        ' blnSuccess turns True only after Commit returns; every failure path
                        ' leaves the caller's value unchanged.
                        blnSuccess = True

                    Catch ex As Exception
                        ' A failed insert or delete is shown to the user, nothing from this save
                        ' is kept, and blnSuccess stays False.
                        MsgBox(ex.Message.ToString())
                        txn.Rollback()
                    End Try
                End Using
            Catch ex As Exception
                ' A failure to open the connection or start the transaction is only shown, and
                ' blnSuccess is not set.
                MsgBox(ex.Message.ToString())
            Finally
                Try
                    ' Close runs in Finally on success and failure alike. A failing Close is
                    ' reported but does not change blnSuccess.
                    cn.Close()
                Catch ex As Exception
                    MsgBox(ex.Message.ToString())
                End Try
            End Try
        End Using

    End Sub

    ''' ***************************************************************************
    ''' <名称>  mfnc_sqlDelete()
    ''' <機能>  設定クリア用SQL生成
    ''' <返値>  String SQL文生成
    ''' ***************************************************************************
    Private Function mfnc_sqlDelete() As String
        Dim strRetSQL As String = ""

        ' Removes every DELLOG row. It runs first inside the save transaction, so the table is
        ' then rebuilt from the arrays alone.
        strRetSQL = strRetSQL & "DELETE FROM DELLOG"

        mfnc_sqlDelete = strRetSQL

    End Function

    ''' ***************************************************************************
    ''' <名称>  mfnc_sqlInsert(intIndex As Integer)
    ''' <機能>  設定登録用SQL生成
    ''' <返値>  String SQL文生成
    ''' ***************************************************************************
    Private Function mfnc_sqlInsert(ByVal intIndex As Integer) As String
        ' strUnitCode stays empty unless the stored unit name matches one of the six cases below.
        Dim strUnitCode As String = ""
        Dim strSQL As String

        ' These codes follow the item order of ddlUnit and ddlAddUnit (0 to 5). Any other text
        ' leaves strUnitCode empty, the statement does not parse, and the save rolls back.
        Select Case m_strUnit(intIndex).Trim()
            Case "分"
                strUnitCode = "0"
            Case "時間"
                strUnitCode = "1"
            Case "日"
                strUnitCode = "2"
            Case "週"
                strUnitCode = "3"
            Case "月"
                strUnitCode = "4"
            Case "年"
                strUnitCode = "5"
        End Select

        '対象期間は数値以外をSQLに含めない
        If Not IsNumeric(m_strValue(intIndex).Trim()) Then
            ' The exception reaches the inner Catch in msub_setValue, which shows this message and
            ' rolls back the whole save, including the delete.
            Throw New ArgumentException("対象期間の値が不正です。")
        End If

        ' For path C:\log, period 7, unit 日 and pattern *.log the result is INSERT INTO DELLOG
        ' VALUES ( 'C:\log', 7 , 2 ,'*.log').
        strSQL = ""
        ' No column list is given, so the values must follow DELLOG's own column order: path,
        ' period, unit code, pattern.
        strSQL = strSQL & "INSERT INTO DELLOG VALUES ("
        ' Single quotes are doubled, as SQL string literals require, so a path C:\a'b is written
        ' as 'C:\a''b'.
        strSQL = strSQL & " '" & m_strPath(intIndex).Trim().Replace("'", "''") & "'"
        ' The period goes in unquoted as a number. The IsNumeric check above keeps any other text
        ' out of the statement.
        strSQL = strSQL & ", " & m_strValue(intIndex).Trim() & " "
        strSQL = strSQL & ", " & strUnitCode & " "
        strSQL = strSQL & ",'" & m_strWild(intIndex).Trim().Replace("'", "''") & "')"

        mfnc_sqlInsert = strSQL

    End Function

    ''' ***************************************************************************
    ''' <名称>  登録EToolStripMenuItem_Click()
    ''' <機能>  データ登録後終了処理
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub 登録EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 登録EToolStripMenuItem.Click
        Dim blnSuccess As Boolean = False
        msub_setValue(blnSuccess)
        ' After a failed, rolled-back save the form stays open with its edits.
        If blnSuccess Then
            ' Closing after a successful save leads to disposal, where frmDelLog_Disposed releases
            ' the ACTIVEFLG row.
            Close()
        End If
    End Sub

    ''' ***************************************************************************
    ''' <名称>  cmdAddFolderBrowserExplorer()
    ''' <機能>  ログ格納フォルダの選択を行う
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub cmdAddFolderBrowser_Click(sender As Object, e As EventArgs) Handles cmdAddFolderBrowser.Click

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            ' Only the add-path label receives the folder; the add menu later copies it into the
            ' arrays. msub_setAddStyle does not clear it, so it carries over to the next add.
            lblAddPath.Text = FolderBrowserDialog1.SelectedPath.Trim()
        End If

    End Sub

    ''' ***************************************************************************
    ''' <名称>  追加AToolStripMenuItem_Click()
    ''' <機能>  データ追加
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub 追加AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 追加AToolStripMenuItem.Click

        ' When a check fails, mfnc_blnAddValue has already shown every problem and nothing is
        ' changed.
        If mfnc_blnAddValue() = False Then
            Return
        End If

        ' The new entry goes into the slot after the last one. With 3 entries (m_intValueCNT 2) it
        ' becomes slot 3, and ReDim Preserve grows each array to bound 3 while keeping slots 0 to
        ' 2.
        m_intValueCNT = m_intValueCNT + 1

        ReDim Preserve m_strPath(m_intValueCNT)
        ReDim Preserve m_strValue(m_intValueCNT)
        ReDim Preserve m_strUnit(m_intValueCNT)
        ReDim Preserve m_strWild(m_intValueCNT)

        m_strPath(m_intValueCNT) = lblAddPath.Text.Trim()
        m_strValue(m_intValueCNT) = txtAddValue.Text.Trim()
        ' SelectedItem is the chosen unit's display text, which mfnc_sqlInsert maps to a code on
        ' save. The check above has made sure an item is selected.
        m_strUnit(m_intValueCNT) = CStr(ddlAddUnit.SelectedItem)
        m_strWild(m_intValueCNT) = txtAddWild.Text.Trim()

        ' msub_setList shows the new entry on its row if it falls within the visible range.
        ' msub_setAddStyle then clears the add inputs and disables them once 16 entries exist. The
        ' selection and editors stay where they were.
        msub_setList()
        msub_setAddStyle()

    End Sub

    ''' ***************************************************************************
    ''' <名称>  mfnc_blnAddValue()
    ''' <機能>  データ追加前チェック
    ''' <返値>  Boolean チェック結果
    ''' ***************************************************************************
    Private Function mfnc_blnAddValue() As Boolean
        ' Every failed check appends one line to strError, so all problems are reported in a
        ' single message.
        Dim strError As String = ""

        mfnc_blnAddValue = False

        If lblAddPath.Text.Trim().Length = 0 Then
            strError = strError & "監視フォルダが指定されていません" & vbCrLf
        End If

        If txtAddValue.Text.Trim().Length = 0 Then
            strError = strError & "対象期間が指定されていません" & vbCrLf
        Else
            ' This is the same IsNumeric test that mfnc_sqlInsert repeats before writing the value
            ' unquoted into SQL.
            If Not IsNumeric(txtAddValue.Text) Then
                strError = strError & "対象期間の値が不正です。" & vbCrLf
            End If
        End If

        ' -1 means no unit is chosen; msub_setAddStyle resets the list to -1 after each add.
        If ddlAddUnit.SelectedIndex = -1 Then
            strError = strError & "対象期間単位が選択されていません" & vbCrLf
        End If
        If txtAddWild.Text.Trim.Length = 0 Then
            strError = strError & "ファイルパターンが指定されていません" & vbCrLf
        End If

        ' An empty strError means every check passed. Otherwise the collected lines are shown in
        ' one critical message box titled with the program name.
        If strError.Trim().Length = 0 Then
            mfnc_blnAddValue = True
        Else
            MsgBox(strError, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, mcst_strProgramName)
        End If

    End Function

    ''' ***************************************************************************
    ''' <名称>  msub_setAddStyle()
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub msub_setAddStyle()

        ' Clears the add inputs after an add, after a delete and after a load with entries.
        ' lblAddPath is left as it is.
        txtAddValue.Text = ""
        ddlAddUnit.SelectedIndex = -1
        txtAddWild.Text = ""

        ' The add inputs stay enabled while m_intValueCNT is below 15, that is up to 15 entries.
        ' After the 16th entry is added (m_intValueCNT 15) they are disabled, and a further add
        ' fails the empty-period check in mfnc_blnAddValue.
        If m_intValueCNT < mcst_intListCNT Then
            cmdAddFolderBrowser.Enabled = True
            txtAddValue.Enabled = True
            ddlAddUnit.Enabled = True
            txtAddWild.Enabled = True
        Else
            cmdAddFolderBrowser.Enabled = False
            txtAddValue.Enabled = False
            ddlAddUnit.Enabled = False
            txtAddWild.Enabled = False
        End If

    End Sub

    ''' ***************************************************************************
    ''' <名称>  削除DToolStripMenuItem_Click()
    ''' <機能>  選択された行に所属するデータを削除する
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub 削除DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        Dim intIndex As Integer
        Dim intTopBase As Integer
        Dim colColor As Color

        Dim strError As String = ""

        ' With no entry in the list there is nothing to delete.
        If m_intValueCNT < 0 Then
            Return
        End If

        strError = "指定したデータを削除します。" & vbCrLf
        strError = strError & "よろしいですか？"

        ' Answering No leaves the list untouched.
        If MsgBox(strError, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, mcst_strProgramName) = MsgBoxResult.No Then
            Return
        End If

        ' Each later slot moves up one place over the deleted one. With 4 entries (m_intValueCNT
        ' 3) and slot 1 selected, slots 2 and 3 move into 1 and 2, and slot 3 keeps a copy until
        ' the arrays shrink below.
        For intIndex = m_intIndex + VScrollBar1.Value To m_intValueCNT - 1
            m_strPath(intIndex) = m_strPath(intIndex + 1)
            m_strValue(intIndex) = m_strValue(intIndex + 1)
            m_strUnit(intIndex) = m_strUnit(intIndex + 1)
            m_strWild(intIndex) = m_strWild(intIndex + 1)
        Next

        ' After the loop, intIndex equals the old m_intValueCNT, both when the loop ran and when
        ' the last slot was chosen and it did not run. That slot is about to disappear, and the
        ' same number picks the row whose labels are blanked here. msub_setList stops before
        ' reaching that row, so it would not overwrite the old text.
        Select Case intIndex
            Case 0
                ' The only entry goes, so the editor controls on row 0 are emptied too. Slot 0
                ' still exists here for their change handlers.
                txtValue.Text = ""
                ddlUnit.SelectedIndex = -1
                txtWild.Text = ""
                lblPath00.Text = ""
                lblValue00.Text = ""
                lblUnit00.Text = ""
                lblWild00.Text = ""
            Case 1
                lblPath01.Text = ""
                lblValue01.Text = ""
                lblUnit01.Text = ""
                lblWild01.Text = ""
            Case 2
                lblPath02.Text = ""
                lblValue02.Text = ""
                lblUnit02.Text = ""
                lblWild02.Text = ""
            Case 3
                lblPath03.Text = ""
                lblValue03.Text = ""
                lblUnit03.Text = ""
                lblWild03.Text = ""
            Case 4
                lblPath04.Text = ""
                lblValue04.Text = ""
                lblUnit04.Text = ""
                lblWild04.Text = ""
            Case 5
                lblPath05.Text = ""
                lblValue05.Text = ""
                lblUnit05.Text = ""
                lblWild05.Text = ""
            Case 6
                lblPath06.Text = ""
                lblValue06.Text = ""
                lblUnit06.Text = ""
                lblWild06.Text = ""
            Case 7
                lblPath07.Text = ""
                lblValue07.Text = ""
                lblUnit07.Text = ""
                lblWild07.Text = ""
            Case 8
                lblPath08.Text = ""
                lblValue08.Text = ""
                lblUnit08.Text = ""
                lblWild08.Text = ""
            Case 9
                lblPath09.Text = ""
                lblValue09.Text = ""
                lblUnit09.Text = ""
                lblWild09.Text = ""
            Case 10
                lblPath10.Text = ""
                lblValue10.Text = ""
                lblUnit10.Text = ""
                lblWild10.Text = ""
            Case 11
                lblPath11.Text = ""
                lblValue11.Text = ""
                lblUnit11.Text = ""
                lblWild11.Text = ""
            Case 12
                lblPath12.Text = ""
                lblValue12.Text = ""
                lblUnit12.Text = ""
                lblWild12.Text = ""
            Case 13
                lblPath13.Text = ""
                lblValue13.Text = ""
                lblUnit13.Text = ""
                lblWild13.Text = ""
            Case 14
                lblPath14.Text = ""
                lblValue14.Text = ""
                lblUnit14.Text = ""
                lblWild14.Text = ""
            Case 15
                lblPath15.Text = ""
                lblValue15.Text = ""
                lblUnit15.Text = ""
                lblWild15.Text = ""
        End Select

        ' Drops the last slot. When the only entry is deleted, m_intValueCNT becomes -1 and each
        ' array is left with no slots, and the -1 guards in the other handlers then return early.
        m_intValueCNT = m_intValueCNT - 1
        ReDim Preserve m_strPath(m_intValueCNT)
        ReDim Preserve m_strValue(m_intValueCNT)
        ReDim Preserve m_strUnit(m_intValueCNT)
        ReDim Preserve m_strWild(m_intValueCNT)

        ' The selection returns to row 0, whichever row was deleted.
        m_intIndex = 0

        ' Refills the rows from the shifted arrays. msub_setAddStyle enables the add inputs again
        ' once m_intValueCNT is below 15.
        msub_setList()
        msub_setAddStyle()

        ' After the only entry is deleted the list is empty, and no row is left to select.
        If m_intValueCNT < 0 Then
            Return
        End If

        ' The editors move back to row 0 and load its slot. m_intIndex is already set, so the
        ' change handlers write to the right slot.
        intTopBase = lblPath00.Top + (m_intIndex * 16) - 1

        cmdFolderBrowser.Top = intTopBase
        txtValue.Top = intTopBase
        ddlUnit.Top = intTopBase - 1
        txtWild.Top = intTopBase

        txtValue.Text = m_strValue(m_intIndex + VScrollBar1.Value)
        ddlUnit.Text = m_strUnit(m_intIndex + VScrollBar1.Value)
        txtWild.Text = m_strWild(m_intIndex + VScrollBar1.Value)

        ' Row 0 gets the highlight. colColor was never assigned, so Color.Empty returns the other
        ' path labels to their parent's background.
        lblPath00.BackColor = Color.LightYellow
        lblPath01.BackColor = colColor
        lblPath02.BackColor = colColor
        lblPath03.BackColor = colColor
        lblPath04.BackColor = colColor
        lblPath05.BackColor = colColor
        lblPath06.BackColor = colColor
        lblPath07.BackColor = colColor
        lblPath08.BackColor = colColor
        lblPath09.BackColor = colColor
        lblPath10.BackColor = colColor
        lblPath11.BackColor = colColor
        lblPath12.BackColor = colColor
        lblPath13.BackColor = colColor
        lblPath14.BackColor = colColor
        lblPath15.BackColor = colColor

    End Sub

    ''' <summary>
    ''' The selected on-screen row, 0 to 15. The array slot it edits is m_intIndex +
    ''' VScrollBar1.Value, while the row-indexed Select Case blocks use it without the offset.
    ''' </summary>
    Private m_intIndex As Integer
    ''' <summary>
    ''' Highest used slot in the four arrays, -1 when the list is empty, so the entry count is
    ''' m_intValueCNT + 1. It keeps its Integer default of 0 until frmDelLog_Load sets it from the
    ''' query.
    ''' </summary>
    Private m_intValueCNT As Integer
    ''' <summary>
    ''' True once frmDelLog_Load has inserted this program's row into ACTIVEFLG.
    ''' </summary>
    Private m_blnActive As Boolean
    ''' <summary>
    ''' Four parallel arrays, one slot per entry: path, period text, unit display name and file
    ''' pattern. A slot number means the same entry in all four, so they are always resized
    ''' together. Each starts with one slot, bound 0.
    ''' </summary>
    Private m_strPath() As String = New String(0) {}
    Private m_strValue() As String = New String(0) {}
    Private m_strUnit() As String = New String(0) {}
    Private m_strWild() As String = New String(0) {}
    ''' <summary>
    ''' Highest row number on screen: rows 00 to 15, which makes 16 rows.
    ''' </summary>
    Const mcst_intListCNT As Integer = 15
    Const mcst_strProgramName As String = "ログ削除設定 Ver.1.0.0"

    Const mcst_intTopBase As Integer = 55

End Class
