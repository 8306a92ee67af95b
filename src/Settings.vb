' 設定項目の管理クラス

''' <summary>
''' 設定
''' </summary>
''' <remarks>設定ファイル</remarks>
<Serializable()> _
Public Class Settings
    ''' <summary>初めて実行するか？</summary>
    Private _IsFirstRun As Boolean = True


    ''' <summary>アマゾンアカウントキー</summary>
    Private _AmaAccKey As String = ""
    ''' <summary>アマゾンアソシエイトID</summary>
    Private _AmaAssID As String = ""
    ''' <summary>楽天デベロッパーID</summary>
    Private _RakuDevID As String = ""
    ''' <summary>楽天アフィリエイトID</summary>
    Private _RakuAfID As String = ""
    ''' <summary>DWS APIアクセスコード(これを持たない古い設定ファイルも読める)</summary>
    <Runtime.Serialization.OptionalField()> _
    Private _DwsApiCode As String = ""
    ''' <summary>楽天ソート</summary>
    Private _RakuSort As Integer = 0
    ''' <summary>楽天ヒット数</summary>
    Private _RakuHits As Integer = 3
    ''' <summary>アマゾンヒット数</summary>
    Private _AmaHits As Integer = 3
    ''' <summary>アマゾン商品状態</summary>
    Private _AmaCond As Integer = 0

    ''' <summary>楽天本取得件数</summary>
    Private _RBooksCnt As Integer = 3
    ''' <summary>楽天本判型</summary>
    Private _RBooksSize As Integer = 0
    ''' <summary>楽天本表示順</summary>
    Private _RBooksSort As Integer = 0
    ''' <summary>楽天本在庫</summary>
    Private _RBooksStock As Integer = 0

    ''' <summary>楽天CD取得件数</summary>
    Private _RCDCnt As Integer = 3
    ''' <summary>楽天CD表示順</summary>
    Private _RCDSort As Integer = 0
    ''' <summary>楽天CD在庫</summary>
    Private _RCDStock As Integer = 0

    ''' <summary>楽天DVD取得件数</summary>
    Private _RDVDCnt As Integer = 3
    ''' <summary>楽天DVD表示順</summary>
    Private _RDVDSort As Integer = 0
    ''' <summary>楽天DVD在庫</summary>
    Private _RDVDStock As Integer = 0

    ''' <summary>楽天ゲーム取得件数</summary>
    Private _RGameCnt As Integer = 3
    ''' <summary>楽天ゲーム表示順</summary>
    Private _RGameSort As Integer = 0
    ''' <summary>楽天ゲーム在庫</summary>
    Private _RGameStock As Integer = 0

    ''' <summary>楽天ソフト取得件数</summary>
    Private _RSoftCnt As Integer = 3
    ''' <summary>楽天ソフト表示順</summary>
    Private _RSoftSort As Integer = 0
    ''' <summary>楽天ソフト在庫</summary>
    Private _RSoftStock As Integer = 0

    ''' <summary>
    ''' These four ranking fields default to True, False, 0 and 0. Like every other field, they are
    ''' written directly to the binary file and to the XML file through their matching public
    ''' properties.
    ''' </summary>
    Private _RakuRankGenre As Boolean = True
    Private _RakuRankAgeSex As Boolean = False
    Private _RakuRankTargetAge As Integer = 0
    Private _RakuRankTargetSex As Integer = 0

    ''' <summary>楽天トラベル検索範囲</summary>
    Private _RakuTraRadius As Integer = 9
    ''' <summary>楽天トラベル（料金）上限</summary>
    Private _RakuTraMaxCharge As Integer = 0
    ''' <summary>楽天トラベル（料金）下限</summary>
    Private _RakuTraMinCharge As Integer = 0
    ''' <summary>楽天トラベル部屋数</summary>
    Private _RakuTraRoomNum As Integer = 0

    ''' <summary>
    ''' Each property below is a plain pass-through with no validation, so any Integer or String,
    ''' including Nothing, is stored as given. XmlSerializer reads and writes these public
    ''' read/write properties rather than the private fields, so a new setting needs both a field
    ''' and a property to survive an XML round trip. The binary format saves the fields themselves.
    ''' </summary>
    Public Property IsFirstRun() As Boolean
        Get
            Return _IsFirstRun
        End Get
        Set(ByVal value As Boolean)
            _IsFirstRun = value
        End Set
    End Property

    Public Property AmaAccKey() As String
        Get
            Return _AmaAccKey
        End Get
        Set(ByVal value As String)
            _AmaAccKey = value
        End Set
    End Property

    Public Property AmaAssID() As String
        Get
            Return _AmaAssID
        End Get
        Set(ByVal value As String)
            _AmaAssID = value
        End Set
    End Property

    Public Property RakuDevID() As String
        Get
            Return _RakuDevID
        End Get
        Set(ByVal value As String)
            _RakuDevID = value
        End Set
    End Property

    Public Property RakuAfID() As String
        Get
            Return _RakuAfID
        End Get
        Set(ByVal value As String)
            _RakuAfID = value
        End Set
    End Property

    ''' <summary>
    ''' After a binary file lacking this field is loaded, the value is Nothing, not an empty string.
    ''' BinaryFormatter builds the object without running the constructor or field initializers, and
    ''' OptionalField only stops such a file from being rejected.
    ''' </summary>
    Public Property DwsApiCode() As String
        Get
            Return _DwsApiCode
        End Get
        Set(ByVal value As String)
            _DwsApiCode = value
        End Set
    End Property

    Public Property RakuSort() As Integer
        Get
            Return _RakuSort
        End Get
        Set(ByVal value As Integer)
            _RakuSort = value
        End Set
    End Property

    Public Property RakuHits() As Integer
        Get
            Return _RakuHits
        End Get
        Set(ByVal value As Integer)
            _RakuHits = value
        End Set
    End Property

    Public Property AmaCond() As Integer
        Get
            Return _AmaCond
        End Get
        Set(ByVal value As Integer)
            _AmaCond = value
        End Set
    End Property

    Public Property AmaHits() As Integer
        Get
            Return _AmaHits
        End Get
        Set(ByVal value As Integer)
            _AmaHits = value
        End Set
    End Property

    ''' <summary>
    ''' The per-category Cnt, Sort and Stock properties below share one pattern. Counts default to 3
    ''' and sort and stock codes default to 0, and the meaning of each code is left to the code that
    ''' reads them.
    ''' </summary>
    Public Property RBooksCnt() As Integer
        Get
            Return _RBooksCnt
        End Get
        Set(ByVal value As Integer)
            _RBooksCnt = value
        End Set
    End Property
    Public Property RBooksSize() As Integer
        Get
            Return _RBooksSize
        End Get
        Set(ByVal value As Integer)
            _RBooksSize = value
        End Set
    End Property
    Public Property RBooksSort() As Integer
        Get
            Return _RBooksSort
        End Get
        Set(ByVal value As Integer)
            _RBooksSort = value
        End Set
    End Property
    Public Property RBooksStock() As Integer
        Get
            Return _RBooksStock
        End Get
        Set(ByVal value As Integer)
            _RBooksStock = value
        End Set
    End Property
    Public Property RCDCnt() As Integer
        Get
            Return _RCDCnt
        End Get
        Set(ByVal value As Integer)
            _RCDCnt = value
        End Set
    End Property
    Public Property RCDSort() As Integer
        Get
            Return _RCDSort
        End Get
        Set(ByVal value As Integer)
            _RCDSort = value
        End Set
    End Property
    Public Property RCDStock() As Integer
        Get
            Return _RCDStock
        End Get
        Set(ByVal value As Integer)
            _RCDStock = value
        End Set
    End Property
    Public Property RDVDCnt() As Integer
        Get
            Return _RDVDCnt
        End Get
        Set(ByVal value As Integer)
            _RDVDCnt = value
        End Set
    End Property
    Public Property RDVDSort() As Integer
        Get
            Return _RDVDSort
        End Get
        Set(ByVal value As Integer)
            _RDVDSort = value
        End Set
    End Property
    Public Property RDVDStock() As Integer
        Get
            Return _RDVDStock
        End Get
        Set(ByVal value As Integer)
            _RDVDStock = value
        End Set
    End Property
    Public Property RGameCnt() As Integer
        Get
            Return _RGameCnt
        End Get
        Set(ByVal value As Integer)
            _RGameCnt = value
        End Set
    End Property
    Public Property RGameSort() As Integer
        Get
            Return _RGameSort
        End Get
        Set(ByVal value As Integer)
            _RGameSort = value
        End Set
    End Property
    Public Property RGameStock() As Integer
        Get
            Return _RGameStock
        End Get
        Set(ByVal value As Integer)
            _RGameStock = value
        End Set
    End Property
    Public Property RSoftCnt() As Integer
        Get
            Return _RSoftCnt
        End Get
        Set(ByVal value As Integer)
            _RSoftCnt = value
        End Set
    End Property
    Public Property RSoftSort() As Integer
        Get
            Return _RSoftSort
        End Get
        Set(ByVal value As Integer)
            _RSoftSort = value
        End Set
    End Property
    Public Property RSoftStock() As Integer
        Get
            Return _RSoftStock
        End Get
        Set(ByVal value As Integer)
            _RSoftStock = value
        End Set
    End Property
    Public Property RakuRankGenre() As Boolean
        Get
            Return _RakuRankGenre
        End Get
        Set(ByVal value As Boolean)
            _RakuRankGenre = value
        End Set
    End Property
    Public Property RakuRankAgeSex() As Boolean
        Get
            Return _RakuRankAgeSex
        End Get
        Set(ByVal value As Boolean)
            _RakuRankAgeSex = value
        End Set
    End Property
    Public Property RakuRankTargetAge() As Integer
        Get
            Return _RakuRankTargetAge
        End Get
        Set(ByVal value As Integer)
            _RakuRankTargetAge = value
        End Set
    End Property
    Public Property RakuRankTargetSex() As Integer
        Get
            Return _RakuRankTargetSex
        End Get
        Set(ByVal value As Integer)
            _RakuRankTargetSex = value
        End Set
    End Property
    ''' <summary>
    ''' Both charge limits default to 0, and nothing here relates the two, so any pair of values is
    ''' stored, including a minimum above the maximum.
    ''' </summary>
    Public Property RakuTraMaxCharge() As Integer
        Get
            Return _RakuTraMaxCharge
        End Get
        Set(ByVal value As Integer)
            _RakuTraMaxCharge = value
        End Set
    End Property
    Public Property RakuTraMinCharge() As Integer
        Get
            Return _RakuTraMinCharge
        End Get
        Set(ByVal value As Integer)
            _RakuTraMinCharge = value
        End Set
    End Property
    Public Property RakuTraRadius() As Integer
        Get
            Return _RakuTraRadius
        End Get
        Set(ByVal value As Integer)
            _RakuTraRadius = value
        End Set
    End Property
    Public Property RakuTraRoomNum() As Integer
        Get
            Return _RakuTraRoomNum
        End Get
        Set(ByVal value As Integer)
            _RakuTraRoomNum = value
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer requires this public parameterless constructor and calls it when loading. The
    ''' field initializers therefore supply the defaults, such as 3 hits or radius 9, for any
    ''' element missing from the XML file.
    ''' </summary>
    Public Sub New()
    End Sub
    ' インスタンス
    ' シリアライズの対象外にする
    <NonSerialized()> _
    Private Shared _instance As Settings

    ''' <summary>
    ''' The first Get creates a default Settings when none has been set. The Load methods replace
    ''' the object through Set, so code that cached an earlier reference keeps reading the old
    ''' values; read settings through Instance each time. XmlIgnore keeps this shared property out
    ''' of the XML document.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Shared Property Instance As Settings
        Get
            If _instance Is Nothing Then
                _instance = New Settings
            End If
            Return _instance
        End Get
        Set(ByVal value As Settings)
            _instance = value
        End Set
    End Property

    ''' <summary>
    ''' XMLファイルから読み込み、インスタンス復元
    ''' </summary>
    Public Shared Sub LoadFromXmlFile()
        ' Declared outside Try so the Catch block can still close a stream that was opened before
        ' the failure.
        Dim fs As System.IO.FileStream = Nothing
        Try
            ' 設定ファイルのパスを取得
            Dim fn As String = GetSettingPath()

            ' ファイルをオープン
            fs = New System.IO.FileStream( _
                fn, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            ' 設定クラスのインスタンスを復元
            Dim s As New System.Xml.Serialization.XmlSerializer( _
                GetType(Settings))
            ' A malformed or mismatched document throws here and goes to the Catch. One example is
            ' a file written by SaveToBinaryFile at the same path.
            Dim obj As Object = s.Deserialize(fs)
            fs.Close()
            ' Instance is replaced only after deserialization and the cast both succeed. On any
            ' failure the message box is shown and the current Instance, default or previously
            ' loaded, stays in place. This includes a missing file on first run, where
            ' FileMode.Open throws.
            Instance = DirectCast(obj, Settings)
        Catch ex As Exception
            ' 読み込みに失敗してもファイルを閉じる
            If fs IsNot Nothing Then fs.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message, "設定ファイル読み込みエラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' XMLファイルに保存する
    ''' </summary>
    Public Shared Sub SaveToXmlFile()
        ' FileMode.Create truncates any existing file, so the previous settings are gone as soon
        ' as the stream opens, even if serialization then fails.
        Try
            ' 設定ファイルのパスを取得
            Dim fn As String = GetSettingPath()

            ' ファイルをオープン
            Dim fs As System.IO.FileStream = New System.IO.FileStream( _
                fn, System.IO.FileMode.Create, IO.FileAccess.Write)

            ' 設定クラスをシリアル化して、書き込む
            Dim s As New System.Xml.Serialization.XmlSerializer( _
                GetType(Settings))
            ' Reading Instance here creates a default object if nothing was loaded or set, so
            ' saving before loading writes the default values.
            s.Serialize(fs, Instance)
            fs.Close()
            ' The success box appears only after Serialize and Close both return; any exception
            ' skips it and shows the error box instead.
            System.Windows.Forms.MessageBox.Show("設定を保存しました。", "保存完了", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "設定ファイル保存エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' バイナリファイルから読み込み、インスタンス復元
    ''' </summary>
    Public Shared Sub LoadFromBinaryFile()
        ' Follows the same steps as LoadFromXmlFile but reads the format written by
        ' SaveToBinaryFile.
        Dim fs As System.IO.FileStream = Nothing
        Try
            ' 設定ファイルのパスを取得
            Dim fn As String = GetSettingPath()

            ' ファイルをオープン
            fs = New System.IO.FileStream( _
                fn, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            ' 設定クラスのインスタンスを復元
            Dim f As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' 設定クラス以外の型は復元しない
            f.Binder = New SettingsBinder
            ' The binder set above is consulted for type names in the stream. A name other than
            ' the Settings full name makes BindToType throw, which lands in the Catch below.
            Dim obj As Object = f.Deserialize(fs)
            fs.Close()
            ' The same rule as the XML loader holds here: Instance changes only on success, and
            ' errors leave the current object and show a message.
            Instance = DirectCast(obj, Settings)
        Catch ex As Exception
            ' 読み込みに失敗してもファイルを閉じる
            If fs IsNot Nothing Then fs.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message, "設定ファイル読み込みエラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' バイナリファイルに保存する
    ''' </summary>
    Public Shared Sub SaveToBinaryFile()
        Try
            ' 設定ファイルのパスを取得
            Dim fn As String = GetSettingPath()

            ' ファイルをオープン
            Dim fs As System.IO.FileStream = New System.IO.FileStream( _
                fn, System.IO.FileMode.Create, IO.FileAccess.Write)

            ' 設定クラスをシリアル化して、書き込む
            Dim b As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' BinaryFormatter writes the private instance fields, including _DwsApiCode, in the
            ' layout LoadFromBinaryFile expects. The shared _instance field is not part of the
            ' object data.
            b.Serialize(fs, Instance)
            fs.Close()
            System.Windows.Forms.MessageBox.Show("設定を保存しました。", "保存完了", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "設定ファイル保存エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' 設定ファイルのパスを取得する
    ''' </summary>
    Private Shared Function GetSettingPath() As String
        ' Both formats share this single path in the executable's folder, so only one format is on
        ' disk at a time and it must be read back with the matching Load method. The other loader
        ' fails, shows an error and keeps the current Instance.
        Return System.Windows.Forms.Application.StartupPath + "\settings.config"
    End Function

    ''' <summary>
    ''' 復元を設定クラスに限定する
    ''' </summary>
    Private NotInheritable Class SettingsBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' Only the full type name is compared and assemblyName is ignored, so a Settings type
        ''' recorded under a different assembly name still binds to the current Settings class.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            If typeName = GetType(Settings).FullName Then
                Return GetType(Settings)
            End If
            ' Any other type name ends deserialization here; LoadFromBinaryFile's Catch shows this
            ' message and leaves Instance unchanged.
            Throw New System.Runtime.Serialization.SerializationException("許可されていない型です: " & typeName)
        End Function
    End Class

End Class
