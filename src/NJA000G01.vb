''' <summary>
''' 起動処理クラス
''' Prepares the data folders and the billing month, then opens the screen that NJA01.xml names.
''' </summary>
''' <remarks></remarks>
Public Class NJA000G01
    Private Shared m_vb6FormDefInstance As NJA000G01
    Public Shared Property DefInstance() As NJA000G01
        Get
            ' DefInstance builds the shared instance on first read. Assigning Nothing through the
            ' setter makes the next read create a new one.
            If m_vb6FormDefInstance Is Nothing Then
                m_vb6FormDefInstance = New NJA000G01()
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As NJA000G01)
            m_vb6FormDefInstance = value
        End Set
    End Property

    ''' <summary>
    ''' 起動処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Main()
        ' Any value other than "2" opens NJA000G02. That includes a missing settings file or one
        ' that cannot be read.
        Dim strStartWindow As String = "1"

        'フォルダ作成
        For Each strFolder As String In New String() {DataSavePath & "YosikiData", DataSavePath & "YosikiSeikyu", _
                                                      DataSavePath & "DoctData", DataSavePath & "DoctSeikyu", CSVFileSavePath}
            Try
                IO.Directory.CreateDirectory(strFolder)
            Catch ex As Exception
                MsgBox(String.Format(MsgE003, strFolder), MsgBoxStyle.Critical, "エラー")
                ' If any folder cannot be created, startup stops before the lock file is opened.
                Exit Sub
            End Try
        Next

        '二重起動チェック
        Dim lockFile As New IO.FileStream(DataSavePath & "NJA01.lock", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
        Try
            ' Locking byte 0 throws IOException while another running copy holds that byte, so
            ' only one copy gets past this point.
            lockFile.Lock(0, 1)
        Catch ex As IO.IOException
            lockFile.Close()
            MsgBox(MsgI013, MsgBoxStyle.Exclamation, ProcName)
            Exit Sub
        End Try

        RequestNengetu = GetSeikyuYm()
        g_FilePath = CSVFileSavePath

        '画面初期設定ファイルの読込み
        If IO.File.Exists(InitialFile) Then
            Try
                ' The value is the text of a root element named StartWindow. Any failure shows the
                ' message and keeps the default "1".
                strStartWindow = XDocument.Load(InitialFile).Element("StartWindow").Value
            Catch ex As Exception
                MsgBox(String.Format(MsgE011, InitialFile), MsgBoxStyle.Critical, "エラー")
            End Try
        End If

        If strStartWindow = "2" Then
            Application.Run(NJA000G03.DefInstance)
        Else
            Application.Run(NJA000G02.DefInstance)
        End If
        ' Application.Run returns only after the started form closes, so the lock is held for the
        ' whole session.
        lockFile.Close()
    End Sub

    ''' <summary>
    ''' 主治医意見書料請求書画面へ切替え
    ''' </summary>
    Public Sub FrmDoct_Show()
        ' Switching only hides one shared form and shows the other; both instances stay alive.
        NJA000G02.DefInstance.Hide()
        NJA000G03.DefInstance.Show()
    End Sub

    ''' <summary>
    ''' 介護給付費明細書画面へ切替え
    ''' </summary>
    Public Sub FrmYosiki_Show()
        NJA000G03.DefInstance.Hide()
        NJA000G02.DefInstance.Show()
    End Sub
End Class
