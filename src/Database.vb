Imports System.Data.OleDb
Partial Public Class Database
    Private conn As OleDbConnection
    Public Shared sConn As String     '数据源连接字符串
    Public Shared strDW As String
    Public Shared StrDialog As String
    Public Shared StrDec As String
    Public Shared blnReg As Boolean   '是否注册
    Public Shared StrKF As String
    Public Shared StrUser As String
    Public Shared StrUserId As String
    Public Shared blnZN As Boolean
    Public Shared strPrint As String
    Public Shared IngHF As Int32
    Public Shared ingBJ As Int32
    Friend Shared StrKey As String = "<REGISTRATION_KEY>"
    ''' <summary>
    ''' Startup runs in order: splash, company name, first-run defaults, licence check, login, then
    ''' the main window. Any exception is shown in a message box and startup ends.
    ''' </summary>
    Shared Sub Main()

        Try
            Application.EnableVisualStyles()

            Dim frmS As New FrmStart
            frmS.pgb.Value = 5
            frmS.Show()

            frmS.pgb.Value = 12
            Dim dvCP As New DataView
            Dim db As New Database
            ' The company name feeds the registration hash below. Without a 'dw' row, the fallback
            ' name is used, so the expected code follows whichever name is loaded.
            dvCP = db.RunSelectSQL("SELECT nr FROM sys_System WHERE xm='dw'")
            If dvCP.Count > 0 Then
                strDW = dvCP.Item(0).Item("nr")
            Else
                strDW = "示例单位试用版"
            End If
            frmS.pgb.Value = 35
            Dim IngUserID As Integer
            ' A UserID of 0 (setting absent) marks the first run. Defaults are written only then,
            ' so later changes to these settings are kept.
            IngUserID = GetSetting("TelveRenV5", "ypjxc", "UserID", 0)
            If IngUserID = 0 Then
                SaveSetting("TelveRenV5", "ypjxc", "AutoBak", 1)
                SaveSetting("TelveRenV5", "ypjxc", "kf", 1)
                SaveSetting("TelveRenV5", "ypjxc", "Tab", 1)
                SaveSetting("TelveRenV5", "ypjxc", "Tools", 1)
                SaveSetting("TelveRenV5", "ypjxc", "UserID", "001")
                SaveSetting("TelveRenV5", "ypjxc", "ZN", 0)
                SaveSetting("TelveRenV5", "ypjxc", "ZTL", 1)
                SaveSetting("TelveRenV5", "ypjxc", "Print", "5.8小票样式")
            End If
            frmS.pgb.Value = 55
            Dim StrS As String = GetSetting("TelveRenV5", "ypjxc", "注册码", 0)
            ' Only a 25-character stored code is checked. Any other length leaves blnReg False and
            ' startup continues unregistered.
            If GetSetting("TelveRenV5", "ypjxc", "注册码", 0).ToString.Length = 25 Then
                Dim StrJQM As String = GetSetting("TelveRenV5", "ypjxc", "机器码", 0)
                Dim StrJQM_New As String = db.MD5Str(StrKey).ToUpper
                ' A stored machine code that differs stops startup here, before the login form
                ' opens.
                If StrJQM = StrJQM_New Then
                    Dim strMT As String = RegCode(strDW)

                    If strMT = GetSetting("TelveRenV5", "ypjxc", "注册码", 0).ToString Then
                        blnReg = True
                    Else
                        blnReg = False
                    End If
                Else
                    Dim N As Integer
                    N = MessageBox.Show("注册信息不正确,请您遵守《软件著作权保护法》!" + Chr(13) + Chr(13) + "如需正常使用本软件请联系:400-000-0000 QQ:10000 谢谢合作！", "示例科技", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            Else
                blnReg = False
            End If
            frmS.pgb.Value = 90
            Threading.Thread.Sleep(100)
            Dim frm As New FrmLogin
            frmS.pgb.Value = 100
            ' Login is modal. The splash closes afterwards, and the main window runs only when
            ' login sets bResult.
            frm.ShowDialog()
            frmS.Close()
            If frm.bResult = True Then
                StrUser = frm.cboName.Text
                StrUserId = frm.cboName.SelectedValue
                Dim frmm As New FrmMain
                Application.Run(frmm)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>A connection on sConn, closed until the caller opens it.</summary>
    Public ReadOnly Property Connection() As OleDbConnection
        Get
            conn = New OleDbConnection(sConn)
            Return conn
        End Get
    End Property

    ''' <summary>Runs a query and returns its rows.</summary>
    Public Function RunSelectSQL(ByVal sql As String, ByVal ParamArray values() As Object) As DataView
        Dim dt As New DataTable
        Dim cmd As New OleDbCommand(sql, Connection)
        For Each v As Object In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        Using da As New OleDbDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt.DefaultView
    End Function

    ''' <summary>True when the query finds at least one row.</summary>
    Public Function isRepeat(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Return RunSelectSQL(sql, values).Count > 0
    End Function

    ''' <summary>Runs an INSERT, UPDATE or DELETE with its values as ? parameters.</summary>
    Public Sub RunSQL(ByVal sql As String, ByVal ParamArray values() As Object)
        RunInOne(New List(Of Object()) From {New Object() {sql}.Concat(values).ToArray})
    End Sub

    ''' <summary>Shows the rows in a grid under the given headers and returns their table.</summary>
    Public Function FillGrid(ByVal dgv As DataGridView, ByVal dv As DataView, ByVal ParamArray heads() As String) As DataTable
        For i As Integer = 0 To heads.Length - 1
            dv.Table.Columns(i).Caption = heads(i)
        Next
        RemoveHandler dgv.DataBindingComplete, AddressOf KeepHeads
        AddHandler dgv.DataBindingComplete, AddressOf KeepHeads
        RemoveHandler dgv.MouseUp, AddressOf PickRow
        AddHandler dgv.MouseUp, AddressOf PickRow
        dgv.DataSource = dv.Table
        KeepHeads(dgv, Nothing)
        Return dv.Table
    End Function

    ''' <summary>Heads the grid's columns with its table's captions, also when Mono builds them again on first showing.</summary>
    Private Shared Sub KeepHeads(ByVal sender As Object, ByVal e As EventArgs)
        For Each c As DataGridViewColumn In sender.Columns
            c.HeaderText = sender.DataSource.Columns(c.DataPropertyName).Caption
        Next
    End Sub

    ''' <summary>Makes a row clicked on its header the current row, as Windows does; Mono only selects it and raises no row header event.</summary>
    Public Shared Sub PickRow(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim dgv As DataGridView = sender
        Dim hit As DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
        If hit.Type = DataGridViewHitTestType.RowHeader Then dgv.CurrentCell = dgv(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index, hit.RowIndex)
    End Sub

    ''' <summary>
    ''' Saves one record of a list whose first two columns are its code (ID) and name: refuses an
    ''' empty code or name and, when adding, a code that exists already.
    ''' </summary>
    Public Function SaveItem(ByVal table As String, ByVal isNew As Boolean, ByVal cols As String, ByVal ParamArray values() As Object) As Boolean
        If values(0).ToString.Trim = "" Or values(1).ToString.Trim = "" Then
            MsgBox("编码和名称不能为空！", MsgBoxStyle.Information, "提示")
            Return False
        End If
        Dim names() As String = cols.Split(","c)
        If isNew Then
            If isRepeat("SELECT ID FROM " & table & " WHERE ID=?", values(0)) Then
                MsgBox("该编码已存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Return False
            End If
            RunSQL("INSERT INTO " & table & " (" & cols & ") VALUES (" & String.Join(",", Enumerable.Repeat("?", names.Length)) & ")", values)
        Else
            Dim vals As New List(Of Object)(values.Skip(1))
            vals.Add(values(0))
            RunSQL("UPDATE " & table & " SET " & String.Join("=?,", names.Skip(1)) & "=? WHERE ID=?", vals.ToArray)
        End If
        Return True
    End Function

    ''' <summary>Deletes the grid's current record after a Yes/No question.</summary>
    Public Function DeleteItem(ByVal table As String, ByVal dgv As DataGridView) As Boolean
        If dgv.CurrentRow Is Nothing Then Return False
        If MsgBox("确定要删除选中的记录吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "删除") <> MsgBoxResult.Yes Then Return False
        RunSQL("DELETE FROM " & table & " WHERE ID=?", dgv.CurrentRow.Cells("ID").Value)
        Return True
    End Function

    ''' <summary>Loads the grid's current record into the boxes, in column order.</summary>
    Public Function EditItem(ByVal dgv As DataGridView, ByVal ParamArray boxes() As Control) As Boolean
        If dgv.CurrentRow Is Nothing Then Return False
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = dgv.CurrentRow.Cells(i).Value.ToString
        Next
        Return True
    End Function

    ''' <summary>The 25-character registration code for a company name, as Main's check computes it.</summary>
    Public Shared Function RegCode(ByVal strDW As String) As String
        Dim db As New Database
        Dim tmpdw As String
        tmpdw = strDW
        Dim StrxAA As String = db.MD5Str(tmpdw).ToUpper
        Dim StrME As String
        StrME = db.MD5Str(StrKey).ToUpper & StrxAA
        StrME = StrReverse(StrME)
        Dim key1 As String
        Dim key2 As String
        Dim key3 As String
        Dim key4 As String
        ' key1 holds StrME's length converted to text, not a substring.
        key1 = StrME.Length
        key2 = Mid(StrME, 6, 26)
        key3 = Left(StrME, 5)
        key4 = Right(StrME, 36)
        Dim strFF As String
        strFF = key2 & key3 & key1 & key4
        Dim mAA As String
        mAA = db.MD5Str(strFF)
        Dim mxt1 As String
        Dim mxt2 As String
        Dim mxt3 As String
        Dim mxt4 As String
        mxt1 = Mid(mAA, 1, 5)
        mxt2 = Mid(mAA, 7, 12)
        mxt3 = Mid(mAA, 16, 26)
        mxt4 = Mid(mAA, 27, 38)

        Dim mOne As String
        mOne = Mid(mAA, 58, 62)

        '注册号
        Dim StrZCH2 As String
        Dim StrZCH As String
        StrZCH2 = mxt1 + mxt3 + mxt4 + mOne + mxt1
        StrZCH = db.MD5Str(StrZCH2).ToUpper
        '将注册码颠倒
        Dim mAAA As String
        mAAA = StrReverse(StrZCH)
        mAAA = db.MD5Str(mAAA).ToUpper

        Dim ma As String
        Dim mb As String
        Dim mc As String
        Dim md As String
        Dim me4 As String

        mAAA = db.MD5Str(mAAA).ToUpper

        ma = Mid(mAAA, 2, 5)
        mb = Mid(mAAA, 8, 5)
        mc = Mid(mAAA, 14, 5)
        md = Mid(mAAA, 20, 5)
        me4 = Mid(mAAA, 26, 5)
        Dim strMT As String
        ' Five 5-character slices give a 25-character code, matching Main's length test.
        strMT = ma + mb + mc + md + me4
        Return strMT
    End Function

    ''' <summary>Copies the database file into the folder under a dated name and returns that name.</summary>
    Public Function Backup(ByVal folder As String) As String
        Dim file As String = IO.Path.Combine(folder, "ypjxc" & Now.ToString("yyyyMMddHHmmss") & ".mdb")
        IO.File.Copy(Connection.DataSource, file, True)
        Return file
    End Function

    ''' <summary>Runs the commands, each its SQL followed by its values, in one transaction: all or none.</summary>
    Public Sub RunInOne(ByVal commands As List(Of Object()))
        Using cn As OleDbConnection = Connection
            cn.Open()
            Dim tran As OleDbTransaction = cn.BeginTransaction()
            Try
                For Each c As Object() In commands
                    Using cmd As New OleDbCommand(c(0), cn, tran)
                        For Each v As Object In c.Skip(1)
                            cmd.Parameters.AddWithValue("?", v)
                        Next
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                tran.Commit()
            Catch
                tran.Rollback()
                Throw
            End Try
        End Using
    End Sub

    ''' <summary>The next bill number of the day: prefix, date and a three-digit count.</summary>
    Public Function NextNo(ByVal prefix As String, ByVal table As String) As String
        Dim head As String = prefix & Today.ToString("yyyyMMdd")
        Return head & (RunSelectSQL("SELECT DJH FROM " & table & " WHERE DJH LIKE ?", head & "%").Count + 1).ToString("000")
    End Function

    ''' <summary>An empty table of bill lines; the columns named in numbers hold numbers.</summary>
    Public Function NewTable(ByVal cols As String, ByVal numbers As String) As DataTable
        Dim dt As New DataTable
        For Each c As String In cols.Split(","c)
            dt.Columns.Add(c, If(numbers.Split(","c).Contains(c), GetType(Double), GetType(String)))
        Next
        Return dt
    End Function

    ''' <summary>The sum of a column of the table, 0 for none.</summary>
    Public Function Sum(ByVal dt As DataTable, ByVal col As String) As Double
        Return Val(dt.Compute("SUM(" & col & ")", "").ToString)
    End Function

    ''' <summary>Pops up the drugs whose code or pinyin code starts with the text (their code last).</summary>
    Public Sub FindDrugs(ByVal dgv As DataGridView, ByVal text As String)
        FillGrid(dgv, RunSelectSQL("SELECT Name, GG, DW, CS, PZWH, PFJ, LSJ, ID FROM DrugInfo WHERE ID LIKE ? OR PY LIKE ? ORDER BY ID", text.Trim & "%", text.Trim & "%"), "名称", "规格", "单位", "生产厂家", "批准文号", "批发价", "零售价", "编码")
        dgv.Visible = dgv.Rows.Count > 0
        dgv.BringToFront()
    End Sub

    ''' <summary>The names of a table's records (ID, Name), in the order of their codes.</summary>
    Public Function Names(ByVal table As String) As String()
        Return RunSelectSQL("SELECT Name FROM " & table & " ORDER BY ID").Table.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray
    End Function

    ''' <summary>The acceptance lists: packaging, conclusion, appearance, certificate, buyer, acceptor, storage.</summary>
    Public Sub InitAcceptance(ByVal ParamArray cbos() As ComboBox)
        Dim users() As Object = Names("sys_User")
        Dim lists()() As Object = {New Object() {"完好", "破损"}, New Object() {"合格", "不合格"}, New Object() {"良好", "一般", "差"}, New Object() {"有", "无"}, users, users, New Object() {"常温", "阴凉", "冷藏"}}
        For i As Integer = 0 To cbos.Length - 1
            cbos(i).Items.AddRange(lists(i))
            cbos(i).SelectedIndex = 0
        Next
    End Sub

    ''' <summary>A query screen starts on this month, its category box on "全部" and the categories.</summary>
    Public Sub InitQuery(ByVal lb As ToolStripComboBox, ByVal dtpBegin As DateTimePicker, ByVal dtpEnd As DateTimePicker)
        If lb IsNot Nothing Then
            lb.Items.Add("全部")
            lb.Items.AddRange(Names("DrugClass"))
            lb.SelectedIndex = 0
        End If
        If dtpBegin IsNot Nothing Then
            dtpBegin.Value = New Date(Today.Year, Today.Month, 1)
            dtpEnd.Value = Today
        End If
    End Sub

    ''' <summary>The columns and headers of the receipt queries.</summary>
    Public Const InCols As String = "b.DJH, b.RQ, b.GY, d.YPID, y.Name, y.GG, y.DW, y.LB, d.PH, d.YXQ, d.SL, d.JJ, d.SL * d.JJ AS JJJE, d.SL * d.PFJ AS PFJE, d.SL * d.LSJ AS LSJE, d.SL * (d.LSJ - d.JJ) AS JXCJ"
    Public Const InHeads As String = "单号,日期,供货单位,编码,名称,规格,单位,类别,批号,有效期,数量,进价,进价金额,批发金额,零售金额,进销差价"

    ''' <summary>Lists the receipt lines (InBill, InBillDetail b and d, with the drug y) that meet the condition.</summary>
    Public Function InLines(ByVal dgv As DataGridView, ByVal cols As String, ByVal heads As String, ByVal where As String, ByVal ParamArray values() As Object) As DataTable
        Return FillGrid(dgv, RunSelectSQL("SELECT " & cols & " FROM (InBill b INNER JOIN InBillDetail d ON b.DJH = d.DJH) INNER JOIN DrugInfo y ON d.YPID = y.ID WHERE " & where & " ORDER BY b.RQ, b.DJH", values), heads.Split(","c))
    End Function

    ''' <summary>The columns and headers of the acceptance records.</summary>
    Public Const YSCols As String = "b.RQ, b.GY, y.Name, y.GG, y.CS, d.PZWH, d.PH, d.YXQ, d.SL, d.BZ, d.WGZL, d.HGZ, d.YSJL, d.YSR"
    Public Const YSHeads As String = "验收日期,供货单位,品名,规格,生产厂家,批准文号,批号,有效期,数量,包装,外观质量,合格证,验收结论,验收人"

    ''' <summary>The receipt lines of the dates and the category ("全部" for every one).</summary>
    Public Function InLinesOf(ByVal dgv As DataGridView, ByVal cols As String, ByVal heads As String, ByVal lb As String, ByVal dBegin As Date, ByVal dEnd As Date) As DataTable
        Return InLines(dgv, cols, heads, "b.RQ >= ? AND b.RQ < ? AND (? = '全部' OR y.LB = ?)", dBegin.ToString("yyyy-MM-dd"), dEnd.AddDays(1).ToString("yyyy-MM-dd"), lb, lb)
    End Function

    ''' <summary>Starts the category box on the first category whose name holds the word, where there is one.</summary>
    Public Sub SelectKind(ByVal lb As ToolStripComboBox, ByVal word As String)
        For i As Integer = 0 To lb.Items.Count - 1
            If lb.Items(i).ToString.Contains(word) Then
                lb.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Lists the stock held (Stock s with the drug y) that meets the condition.</summary>
    Public Function StockLines(ByVal dgv As DataGridView, ByVal where As String, ByVal ParamArray values() As Object) As DataTable
        Return FillGrid(dgv, RunSelectSQL("SELECT s.YPID, y.Name, y.GG, y.DW, y.LB, s.PH, s.YXQ, s.SL, s.JJ, s.SL * s.JJ AS JJJE, y.LSJ, s.SL * y.LSJ AS LSJE, s.GY FROM Stock s INNER JOIN DrugInfo y ON s.YPID = y.ID WHERE s.SL > 0 AND " & where & " ORDER BY s.YXQ, s.YPID", values), "编码", "名称", "规格", "单位", "类别", "批号", "有效期", "数量", "进价", "进价金额", "零售价", "零售金额", "供货单位")
    End Function

    ''' <summary>Shows the sums of the table's columns, given as pairs of label and column.</summary>
    Public Sub ShowSums(ByVal dt As DataTable, ByVal ParamArray pairs() As Object)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            pairs(i).Text = Format(Sum(dt, pairs(i + 1)), "0.00")
        Next
    End Sub

    ''' <summary>The grid's visible columns, in their order and under their header texts, with its rows as the grid shows them.</summary>
    Public Function GridTable(ByVal dgv As DataGridView) As DataTable
        Dim cols = dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
        Dim dt As New DataTable
        For Each c In cols
            dt.Columns.Add(c.HeaderText)
        Next
        For Each row As DataGridViewRow In dgv.Rows
            dt.Rows.Add(cols.Select(Function(c) row.Cells(c.Index).FormattedValue).ToArray)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Writes the grid's visible columns, with their header texts and in their order, to a .csv
    ''' file (UTF-8 with BOM, so Excel reads the Chinese) chosen in a SaveFileDialog.
    ''' </summary>
    Public Sub ExportGrid(ByVal dgv As DataGridView)
        Dim dlg As New SaveFileDialog With {.Filter = "CSV 文件 (*.csv)|*.csv", .FileName = dgv.FindForm.Text & ".csv"}
        If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim dt As DataTable = GridTable(dgv)
        Dim quote = Function(v As Object) """" & Convert.ToString(v).Replace("""", """""") & """"
        Using w As New IO.StreamWriter(dlg.FileName, False, New Text.UTF8Encoding(True))
            w.WriteLine(String.Join(",", dt.Columns.Cast(Of DataColumn).Select(Function(c) quote(c.ColumnName))))
            For Each row As DataRow In dt.Rows
                w.WriteLine(String.Join(",", row.ItemArray.Select(quote)))
            Next
        End Using
        MsgBox("已导出到：" & IO.Path.GetFullPath(dlg.FileName), MsgBoxStyle.Information, "导出")
    End Sub

    ''' <summary>Prints the grid's visible columns and rows under the screen's title.</summary>
    Public Sub PrintGrid(ByVal dgv As DataGridView)
        PrintTable(dgv.FindForm.Text, GridTable(dgv))
    End Sub

    ''' <summary>
    ''' Prints a title line, then the table's columns and rows, each value cut at its column's edge,
    ''' over as many pages as it needs, on the default printer.
    ''' </summary>
    Public Sub PrintTable(ByVal title As String, ByVal dt As DataTable)
        Dim row As Integer = 0
        Dim doc As New Printing.PrintDocument With {.DocumentName = title}
        doc.DefaultPageSettings.Landscape = dt.Columns.Count > 8
        AddHandler doc.PrintPage,
            Sub(sender As Object, e As Printing.PrintPageEventArgs)
                ' Mono's printer graphics counts in points where Windows counts in hundredths of an inch,
                ' and draws a font a third larger than its size.
                Dim k As Single = If(Type.GetType("Mono.Runtime") Is Nothing, 1, 0.72F)
                Using f As New Font(FontFamily.GenericSansSerif, If(k = 1, 8, 6)), ft As New Font(FontFamily.GenericSansSerif, If(k = 1, 14, 10.5F), FontStyle.Bold)
                    Dim r As New RectangleF(e.MarginBounds.X * k, e.MarginBounds.Y * k, e.MarginBounds.Width * k, e.MarginBounds.Height * k)
                    Dim w As Single = r.Width / Math.Max(1, dt.Columns.Count)
                    Dim h As Single = f.GetHeight(100 * k) + 4 * k
                    Dim y As Single = r.Top
                    Dim line = Sub(values As IEnumerable(Of Object))
                                   Dim x As Single = r.Left
                                   For Each v As Object In values
                                       ' Cut by measuring: Mono's printer graphics clips in other units than it draws text.
                                       Dim s As String = Convert.ToString(v)
                                       Do While s <> "" AndAlso e.Graphics.MeasureString(s, f).Width > w
                                           s = s.Remove(s.Length - 1)
                                       Loop
                                       e.Graphics.DrawString(s, f, Brushes.Black, x, y)
                                       x += w
                                   Next
                                   y += h
                               End Sub
                    e.Graphics.DrawString(title, ft, Brushes.Black, r.Left, y)
                    y += ft.GetHeight(100 * k) + 8 * k
                    line(dt.Columns.Cast(Of DataColumn).Select(Function(c) CObj(c.ColumnName)))
                    Do While row < dt.Rows.Count AndAlso y + 2 * h <= r.Bottom
                        line(dt.Rows(row).ItemArray)
                        row += 1
                    Loop
                    e.HasMorePages = row < dt.Rows.Count
                End Using
            End Sub
        doc.Print()
    End Sub

    Public Function GUIDcreate() As String
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>MD5 of the text as 32 lower-case hex characters.</summary>
    Public Function MD5Str(ByVal s As String) As String
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            Return BitConverter.ToString(md5.ComputeHash(Text.Encoding.UTF8.GetBytes(s))).Replace("-", "").ToLower()
        End Using
    End Function

    Public Sub InitSex(ByVal cbo As ComboBox)
        cbo.Items.AddRange(New Object() {"男", "女"})
    End Sub

    ''' <summary>Member levels.</summary>
    Public Sub InitJB(ByVal cbo As ComboBox)
        cbo.Items.AddRange(New Object() {"普通会员", "银卡会员", "金卡会员"})
    End Sub
End Class
