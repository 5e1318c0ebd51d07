' Starts the application as a single instance and shows the bmenu dialog modally. It checks a
' user's work-area record on SQL Server and keeps the user ID and PreSikiCode in the local
' KANRI.REC file next to the executable. IDWriteInit writes default values that IDRead later reads
' back in the same order, so the two must stay in step. The public fields and constants are
' module-level state shared with the rest of the program.
Imports System.Data.SqlClient

Module A_start

    Public Const MIN_QUERYDATA_LENGTH As Integer = 8
    Public Const VALIDDATA_LENGTH As Integer = 4
    Public Const CELLADDRESS_LENGTH As Integer = 2
    Public Const MIN_ACCESSCODE_RANGE = 0
    Public Const MAX_ACCESSCODE_RANGE = 7
    Public Const SSP_64_CELL_LIMIT As Short = 64
    Public Const SSP_128_CELL_LIMIT As Short = 128
    Public Const SSP_256_CELL_LIMIT As Short = 256
    Public Const ROWS_16 As Short = 16
    Public Const ROWS_32 As Short = 32
    Public Const ROWS_64 As Short = 64

    Public Key_WritePW As Boolean = False
    Public Key_OWritePW As Boolean = False

    Public WritePW As Integer = 0

    Public OverWritePW1 As Integer = 0
    Public OverWritePW2 As Integer = 0

    Public AP1 As Integer = 0
    Public AP2 As Integer = 0

    Private AE As New System.Text.ASCIIEncoding()
    Public KeySetErr As Boolean

    ''' <summary>
    ''' Eleven slots, indices 0 through 10, because VB array bounds give the upper index.
    ''' </summary>
    Public LoadPara(10) As String
    Public LoadParaK As Short
    Friend WithEvents ServerName As ComboBox

    <STAThread()>
    Public Sub Main()
        Dim iProcName As String = Process.GetCurrentProcess().ProcessName
        ' Another process with the same name means an instance is already running, so the count
        ' exceeds one and End stops this one at once.
        If (Process.GetProcessesByName(iProcName).Length > 1) Then
            MessageBox.Show("多重起動はできません!")
            End
        Else
            Dim bmenum As New bmenu()
            bmenum.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the caller should not proceed: the stored sgnumber differs from NUM5, the
    ''' user is locked, or any error occurs. It returns False only when the row matches and userlock
    ''' is zero.
    ''' </summary>
    Public Function ServerConn(ByVal IP5 As String, ByVal ID5 As String, ByVal NUM5 As Long) As Boolean

        ServerConn = False

        On Error GoTo ServerError

        Dim NewSgNum As Long = 0

        Dim myConnection2 As SqlClient.SqlConnection
        Dim myDataAdapter2 As SqlClient.SqlDataAdapter
        Dim myDataSet2 As DataSet

        Dim strSql2, strNumU2 As String
        Dim chkread2 As Long

        Dim UserLock As Integer

        '----server connect----

        '■サーバー移行
        myConnection2 = New SqlClient.SqlConnection()
        ' Set ConnectionString property of Connection object.

        Dim ServerName As String = IP5 & ",1433\SQLEXPRESS"
        Dim Userid As String = "guser01"
        Dim Password As String = "<password>"
        Dim InitialCatalog As String = "givepksg"
        Dim strADO As String = "Server=" & ServerName & ";"
        strADO = strADO & "User ID=" & Userid & ";"
        strADO = strADO & "Password=" & Password & ";"
        strADO = strADO & "Initial Catalog=" & InitialCatalog

        strNumU2 = ID5
        strSql2 = "SELECT sgnumber,userlock FROM sguser WHERE userid=@userid"

        myConnection2.ConnectionString = strADO

        Dim myCommand2 As New SqlClient.SqlCommand(strSql2, myConnection2)
        ' A Nothing ID is sent as an empty string, so the parameter always has a value.
        myCommand2.Parameters.AddWithValue("@userid", If(strNumU2, String.Empty))

        myDataAdapter2 = New SqlClient.SqlDataAdapter(myCommand2)
        myDataSet2 = New DataSet()
        myDataAdapter2.Fill(myDataSet2)
        ' With no row, NewSgNum and UserLock stay 0, so the result then depends only on whether
        ' NUM5 is 0.
        If myDataSet2.Tables(0).Rows.Count < 1 Then
            chkread2 = MsgBox("サーバーの作業エリアエラー！" & vbCrLf & "[ " & strNumU2 & " ]", MsgBoxStyle.Exclamation, "エリアがない")
        Else
            NewSgNum = CLng(myDataSet2.Tables(0).Rows(0).Item("sgnumber").ToString)
            UserLock = CInt(myDataSet2.Tables(0).Rows(0).Item("userlock").ToString)
        End If

        ' Release resources.
        myConnection2.Close()
        myConnection2.Dispose()

        ' For example, NUM5 = 5 with sgnumber 7 shows 5⇒7 and sets True; execution continues, so a
        ' lock is also reported.
        If NUM5 <> NewSgNum Then
            chkread2 = MsgBox("使用コードが変わりました。（競合の発生)" & vbCrLf & _
                             "[" & NUM5 & "]⇒[" & NewSgNum & "]", MsgBoxStyle.Critical, "サーバー情報")
            ServerConn = True
        End If

        If UserLock <> 0 Then
            chkread2 = MsgBox("使用がロックされています。", MsgBoxStyle.Exclamation, "サーバー情報")
            Return True
        End If


        '----- server connect end------


        Exit Function


' Reached from any failure after On Error, including the connection, Fill, or CLng/CInt on a
' non-numeric column value.
ServerError:

        ServerConn = True

        chkread2 = MsgBox("IDが不正または通信ができません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "NetWorkErr")

    End Function

    Public Sub IDRead()
        Dim BFN As String

        Dim Filenum As Integer = FreeFile() ' ファイル番号取得

        On Error GoTo ERRIDRead

        BFN = My.Application.Info.DirectoryPath & "\KANRI.REC" '管理ファイル名

        FileClose(Filenum)

        ' 指定したファイルをOpenModeに割り当てる（読込み用）
        FileOpen(Filenum, BFN, OpenMode.Input)  ' OpenModeの指定

        ' Input reads the comma-delimited, quoted fields that WriteLine in IDWriteInit produces,
        ' in the same order.
        Input(Filenum, UserID)          'ユーザーID
        Input(Filenum, PreSikiCode)
        FileClose(Filenum)

        Exit Sub
' A missing file or too few fields lands here, and values already assigned before the failure stay
' as they were.
ERRIDRead:
        Dim chk2 As Short = MsgBox("管理データが足りません！(KANRI.REC)", MsgBoxStyle.OkOnly, "ファイルエラー")
        FileClose(Filenum)
        Exit Sub
    End Sub

    Public Sub IDWriteInit()
        Dim BFN As String

        Dim Filenum As Integer = FreeFile() ' ファイル番号取得

        ' The defaults are set before the file is opened, so they stay in memory even when writing
        ' fails.
        UserID = "SampleID"
        PreSikiCode = DemID
        TestVer = True

        On Error GoTo ERRIDWriteInit
        BFN = My.Application.Info.DirectoryPath & "\KANRI.REC" '管理ファイル名
        FileClose(Filenum)
        ' 指定した書き込み用ファイルをOpenModeに割り当てる（書込み用）  
        FileOpen(Filenum, BFN, OpenMode.Output)  ' OpenModeの指定

        WriteLine(Filenum, UserID)          'ユーザーID
        WriteLine(Filenum, PreSikiCode)
        FileClose(Filenum)
        Exit Sub
ERRIDWriteInit:
        Dim chk2 As Short = MsgBox("管理データが作成できません！", MsgBoxStyle.OkOnly, "ファイルエラー")
        FileClose(Filenum)
        Exit Sub
    End Sub


End Module
