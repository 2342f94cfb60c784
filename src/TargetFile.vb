' Wraps a file path and exposes its directory, its file name, and a lowercase hex MD5 digest of
' its contents. CalcMD5 computes the digest only on the first read of the MD5 property, and m_MD5
' caches it, so a successful read happens once per instance.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Text

Public Class TargetFile

Private m_MD5 As String
Private m_FilePath As String

'--- プロパティ
' ファイル内容のMD5ハッシュ値
Public ReadOnly Property MD5() As String
    Get
        ' m_MD5 starts as Nothing, which VB treats as equal to "", so the first access runs the
        ' hash and later accesses return the cached string.
        If m_MD5 = "" Then
            m_MD5 = CalcMD5()
        End If
        Return m_MD5
    End Get
End Property

' ファイルのフルパス
Public ReadOnly Property FileFullPath() As String
    Get
        Return m_FilePath
    End Get
End Property

' FilePathのディレクトリ名
Public ReadOnly Property FileDir() As String
    Get
        Return System.IO.Path.GetDirectoryName(m_FilePath)
    End Get
End Property

' FilePathのファイル名(拡張子含む)
Public ReadOnly Property FileName() As String
    Get
        Return System.IO.Path.GetFileName(m_FilePath)
    End Get
End Property

'--- コンストラクタ
' ハッシュ値は遅延実行される
Public Sub New(ByVal inFilePath As String)
    Dim tmpEx As System.Exception
    Try
        m_FilePath = inFilePath
        If System.IO.Path.GetDirectoryName(inFilePath) = inFilePath Then
            tmpEx = New System.Exception
        End If
    Catch ex As System.Exception
    End Try
End Sub

'--- ハッシュ値の計算
'Returns:       m_FilePathのハッシュ値
Private Function CalcMD5() As String
    ' The whole file is read into memory, and a length beyond Int32 range makes Convert.ToInt32
    ' throw an OverflowException.
    Dim fs As New System.IO.FileStream(m_FilePath, FileMode.Open, FileAccess.Read)
    Dim br As New BinaryReader(fs)
    br.BaseStream.Seek(0, SeekOrigin.Begin)
    Dim arByte As Byte()
    Try
        arByte = br.ReadBytes(System.Convert.ToInt32(br.BaseStream.Length))
    Finally
        ' Closing the reader also closes the FileStream it wraps.
        br.Close()
    End Try

    Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider()
    Dim code As Byte() = md5.ComputeHash(arByte)
    Dim tmpStr As New System.Text.StringBuilder()

    Dim i As Integer
    For i = 0 To code.Length - 1
        ' Hex drops leading zeros, so byte 10 gives "A", padding makes it "0A", and lowercasing
        ' gives "0a"; the 16 hash bytes yield 32 characters.
        tmpStr.Append(Hex(code(i)).PadLeft(2, "0"))
    Next i

    Return tmpStr.ToString.ToLower
End Function


End Class
