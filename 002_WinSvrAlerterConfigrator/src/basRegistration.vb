Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic.ControlChars
Imports System
Imports System.DateTime
Imports System.Xml

Module basRegistration

    ''' <summary>
    ''' Modulus for the generator: any negative difference has MaxSeed added, which keeps table
    ''' entries from going negative; for example, 100 - 500 = -400 becomes -400 + 15351 = 14951.
    ''' </summary>
    Public Const MaxSeed As Short = 15351

    ''' <summary>
    ''' The parameters of GetRegistrationInfo and SaveRegistrationInfo share these names and hide
    ''' these fields, so those functions touch the fields only when the caller passes them in.
    ''' </summary>
    Public strRegistrationName As String       '登録名
    Public strRegistrationPassword As String   '登録キー

    ''' <summary>
    ''' Generator state used by InitRandom, Randomize_Renamed and IRandom; RandomIndex is the
    ''' position of the last value that IRandom returned.
    ''' </summary>
    Public RandomTable(55) As Short
    Public RandomIndex As Short

    'Utility Procedures

    Public Function GetRegistrationInfo(ByVal strFilename As String, ByRef strRegistrationName As String, ByRef strRegistrationPassword As String) As Boolean
        '登録情報の取得処理
        Dim objDoc As New XmlDocument
        Dim nodes As XmlNodeList, node As XmlNode, node_sub As XmlNode
        Dim nodecount As Integer
        Dim strNodeName As String

        nodecount = 0
        Try
            objDoc.PreserveWhitespace = False
            objDoc.Load(strFilename)
            ' The query matches only a root element named WinSvrAlerter, so a file with any other
            ' root shows the warning and returns False.
            nodes = objDoc.SelectNodes("/WinSvrAlerter")
            If nodes.Count = 0 Then
                MessageBox.Show("設定ファイル（" & strFilename & "）の内容が正しくありません！", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Return (False)
            End If

            For Each node In nodes
                ' Only direct children of the root are read, and unknown elements are ignored; a
                ' missing element leaves the caller's variable unchanged, and a repeated one is
                ' overwritten by the later value.
                For Each node_sub In node
                    strNodeName = node_sub.Name
                    If strNodeName = "REGISTRATIONNAME" Then
                        strRegistrationName = Trim(node_sub.InnerText)
                    ElseIf strNodeName = "REGISTRATIONPASSWORD" Then
                        strRegistrationPassword = Trim(node_sub.InnerText)
                    End If
                Next
            Next

            objDoc = Nothing
            Return (True)
        Catch ex As XmlException
            MessageBox.Show("設定ファイル（" & strFilename & "）のロードに失敗しました！" & vbNewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            objDoc = Nothing
            Return (False)
        Catch ex As Exception
            MessageBox.Show("設定ファイル（" & strFilename & "）のロードに失敗しました！" & vbNewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            objDoc = Nothing
            Return (False)
        End Try
    End Function

    Public Function SaveRegistrationInfo(ByVal strFilename As String, ByVal strRegistrationName As String, ByVal strRegistrationPassword As String) As Boolean
        '登録情報の保存処理
        Dim objDoc As New XmlDocument, node As XmlElement, node_sub As XmlElement, dec As XmlDeclaration
        Try
            ' Builds the exact shape GetRegistrationInfo reads back: a declaration, a
            ' WinSvrAlerter root and the two child elements.
            dec = objDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            objDoc.AppendChild(dec)
            node = objDoc.CreateElement("WinSvrAlerter")
            objDoc.AppendChild(node)

            node_sub = objDoc.CreateElement("REGISTRATIONNAME")
            node.AppendChild(node_sub)
            node_sub.InnerText = strRegistrationName

            node_sub = objDoc.CreateElement("REGISTRATIONPASSWORD")
            node.AppendChild(node_sub)
            node_sub.InnerText = strRegistrationPassword

            objDoc.Save(strFilename)
            objDoc = Nothing
            Return (True)
        Catch ex As XmlException
            MessageBox.Show("設定ファイル（" & strFilename & "）の保存に失敗しました！" & vbNewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            objDoc = Nothing
            Return (False)
        Catch ex As Exception
            MessageBox.Show("設定ファイル（" & strFilename & "）の保存に失敗しました！" & vbNewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            objDoc = Nothing
            Return (False)
        End Try
    End Function

    Public Sub Randomize_Renamed()
        '乱数発生テーブルの初期化処理
        Dim i As Short
        Dim j As Short

        ' First pass: each of entries 0 to 23 has the entry 31 places ahead subtracted from it.
        For i = 0 To 23
            j = CShort(RandomTable(i) - RandomTable(i + 31))
            If j >= 0 Then
                RandomTable(i) = j
            Else
                RandomTable(i) = CShort(j + MaxSeed)
            End If
        Next

        ' Second pass: entries 24 to 54 subtract the entry 24 places behind, which the first pass
        ' has already updated, so the two loops must run in this order.
        For i = 24 To 54
            j = CShort(RandomTable(i) - RandomTable(i - 24))
            If j >= 0 Then
                RandomTable(i) = j
            Else
                RandomTable(i) = CShort(j + MaxSeed)
            End If
        Next
    End Sub

    Public Sub InitRandom(ByVal intSeed As Short)
        '乱数発生処理の初期化処理
        Dim i, j, k As Short

        RandomTable(54) = intSeed

        j = 1
        For i = 0 To 53
            ' 21 and 55 share no factor, so each pass writes a different table position.
            k = CShort(21 * i Mod 55)
            RandomTable(k) = j
            j = CShort(intSeed - j)
            ' Each new entry is the previous seed minus the running value, wrapped into range with
            ' MaxSeed.
            If j < 0 Then j = CShort(j + MaxSeed)
            intSeed = RandomTable(k)
        Next

        ' Three mixing rounds run before any draw; setting RandomIndex to 55 makes the first
        ' IRandom call mix once more and start at entry 1.
        Randomize_Renamed()
        Randomize_Renamed()
        Randomize_Renamed()
        RandomIndex = 55
    End Sub

    Public Function IRandom() As Short
        '乱数の値を返す
        RandomIndex = CShort(RandomIndex + 1)
        If RandomIndex > 55 Then
            Randomize_Renamed()
            RandomIndex = 1
        End If

        Return RandomTable(RandomIndex)
    End Function

    Public Function GeneratePassword(ByVal str1 As String) As String
        'パスワードの生成
        Dim i As Short
        Dim j As Short
        Dim strPassword As String

        str1 = Trim(str1)
        strPassword = ""
        ' Characters are read from last to first, because Mid takes position Len - i and i = 0
        ' gives the last one. Each character reseeds the generator, and one draw mod 128 is kept
        ' only if it is an ASCII digit or letter. The result is therefore deterministic per name
        ' and never longer than the trimmed name, and an empty name yields "".
        For i = 0 To CShort(Len(str1) - 1)
            Call InitRandom(CShort(Asc(Mid(str1, Len(str1) - i, 1))))
            j = CShort(IRandom() Mod 128)

            If (j >= 48) And (j <= 57) Then       '0-9
                strPassword += Chr(j)
            End If
            If (j >= 65) And (j <= 90) Then       'A-Z
                strPassword += Chr(j)
            End If
            If (j >= 97) And (j <= 122) Then      'a-z
                strPassword += Chr(j)
            End If
        Next

        Return (strPassword)
    End Function

    Public Function CheckRegistration(ByVal strRegName As String, ByVal strRegPassword As String) As Boolean
        'キーのチェック
        If GeneratePassword(strRegName) = strRegPassword Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

End Module
