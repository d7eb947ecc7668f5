' Runs this program's stored queries against a z0database connection: a stock lookup, the system
' date and time, a month's last day, a tax rate, and locking, reading and updating a slip number.
' Most methods build an ordered parameter string with addParam. They pass it to the connection
' along with this class name and their own method name. Query methods read at most the first row
' and close the result set. On failure each method records the connection's error text, prefixed
' with the class name, and returns False; callers then read the reason through getLastError.
Imports z0lib
Friend Class NSP0000database
    Private Const LC_CLASS_NAME As String = "NSP0000database"

    ''' <summary>
    ''' Only a later failure overwrites this, and success never clears it, so getLastError can
    ''' return text left by an earlier call; before any failure it is Nothing.
    ''' </summary>
    Private lvstr_errormessage As String
    Private lvcls_str As New z0string
    Private lvcls_date As New z0date
    Private lvcls_msg As New z0message

    '/** エラー情報設定処理 **/
    '------------------------------------------------------------------
    'Wp      : lsetError
    'Feature : エラー情報取得処理
    'Argment : vpstr_value : エラーメッセージ
    'Return  : なし
    '------------------------------------------------------------------
    Private Sub lsetError(ByVal vpstr_value As String)
        ' The class name prefix shows where a message arose, e.g. a connection error X becomes
        ' "(NSP0000database)->X".
        lvstr_errormessage = "(" & LC_CLASS_NAME & ")->" & vpstr_value
    End Sub

    '------------------------------------------------------------------
    'Wp      : lsetErrorException
    'Feature : 例外発生時のエラー情報設定処理
    'Argment : なし
    'Return  : なし
    '------------------------------------------------------------------
    Private Sub lsetErrorException()
        ' Uses the description of the current VB Err object, so the text is meaningful only while
        ' an error is set.
        Call lsetError("[Exception]" & Err.Description)
    End Sub

    '------------------------------------------------------------------
    'Wp      : getLastError
    'Feature : エラー情報取得処理
    'Argment : なし
    'Return  : なし
    '------------------------------------------------------------------
    Public Function getLastError() As String
        getLastError = lvstr_errormessage
    End Function

    '------------------------------------------------------------------
    'Wp      : lockUpdate
    'Feature : 更新ロック
    'Return  : True : 正常　False : 異常
    'Argment : vpcls_db : データベースアクセスオブジェクト
    '------------------------------------------------------------------
    Public Function lockUpdate(ByRef vpcls_db As z0database) As Boolean
        Dim rvstr_query As String
        lockUpdate = False
        ' Only success or failure comes back here; no rows are read, and no parameters are built
        ' before the call.
        If vpcls_db.executeFile(LC_CLASS_NAME, "lockUpdate", rvstr_query) = False Then
            lsetError(vpcls_db.getLastError())
            Exit Function
        End If
        lockUpdate = True
    End Function

    '------------------------------------------------------------------
    'Wp      : getStockWp
    'Feature : 在庫明細情報の検索
    'Return  : True : 正常　False : 異常
    'Argment : vpcls_db : データベースアクセスオブジェクト
    '          vpstr_dts_ym : 対象年月
    '          vpstr_cd_supplier : 仕入先コード
    '          vpstr_cd_shipment : 工場コード
    '          vpstr_cd_wp : 規格雇用
    '          vpstr_cd_grade   : ｸﾞﾚｰﾄﾞコード
    '------------------------------------------------------------------
    Public Function getStockWp(ByRef vpcls_db As z0database, _
                               ByVal vpstr_dts_ym As String, _
                               ByVal vpstr_cd_supplier As String, _
                               ByVal vpstr_cd_shipment As String, _
                               ByVal vpstr_cd_wp As String, _
                               ByVal vpstr_cd_grade As String, _
                               ByRef col_infos As Collection) As Boolean

        Dim rs As New z0dbResultset
        Dim rped_params As String
        Dim rvstr_weight_stock As String
        Dim rvstr_price_stock As String
        Dim rvstr_money_stock As String

        ' Left keeps at most six characters, so a longer value is cut and a shorter one passes
        ' whole; after it come supplier, shipment, wp and grade as numbers, and reordering these
        ' calls moves values to other positions.
        rped_params = lvcls_str.addParam("", vpcls_db.getSqlString(Left(vpstr_dts_ym, 6)))
        rped_params = lvcls_str.addParam(rped_params, vpcls_db.getSqlLong(vpstr_cd_supplier))
        rped_params = lvcls_str.addParam(rped_params, vpcls_db.getSqlLong(vpstr_cd_shipment))
        rped_params = lvcls_str.addParam(rped_params, vpcls_db.getSqlLong(vpstr_cd_wp))
        rped_params = lvcls_str.addParam(rped_params, vpcls_db.getSqlLong(vpstr_cd_grade))

        If vpcls_db.openResultsetFile(rs, LC_CLASS_NAME, "getStockWp", rped_params) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        ' Only the first row is read; with no row the three values stay Nothing, and they are
        ' still added below.
        If vpcls_db.isEOF(rs) = False Then
            rvstr_weight_stock = vpcls_db.getStringValue(rs, "WEIGHT_STOCK")
            rvstr_price_stock = vpcls_db.getStringValue(rs, "UNIT_PRICE_STOCK")
            rvstr_money_stock = vpcls_db.getStringValue(rs, "MONEY_STOCK")
        End If

        Call vpcls_db.closeResultset(rs)


        ' Collection.Add raises an error when a key is already present, so col_infos must not
        ' already hold these three keys; the values are meant to be read back by key.
        col_infos.Add(rvstr_weight_stock, "weight_stock")
        col_infos.Add(rvstr_price_stock, "unit_price_stock")
        col_infos.Add(rvstr_money_stock, "money_stock")
        getStockWp = True
    End Function

    '------------------------------------------------------------------
    'Wp      : getSysdatetime
    'Feature : システム日付を取得する
    'Return  : True : 正常　False : 異常
    'Argment : vpcls_db : データベースアクセスオブジェクト
    '       rpdat_sysdatetime : システム日付
    'Used    :
    '------------------------------------------------------------------
    Public Function getSysdatetime(ByRef vpcls_db As z0database, _
                                    ByRef vpstr_value As String) As Boolean

        Dim rs As New z0dbResultset

        ' Cleared first so the caller gets an empty string both on failure and when no row comes
        ' back.
        vpstr_value = ""
        If vpcls_db.openResultsetFile(rs, LC_CLASS_NAME, "getSysdatetime", "") = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        If vpcls_db.isEOF(rs) = False Then
            vpstr_value = vpcls_db.getStringValue(rs, "STR_VALUE")
        End If
        Call vpcls_db.closeResultset(rs)

        getSysdatetime = True
    End Function

    '------------------------------------------------------------------
    'Wp      : getLastDay
    'Feature : 指定月の最終日を取得
    'Return  : True : 正常　False : 異常
    'Argment : vpcls_db : データベースアクセスオブジェクト
    '          vpstr_year :対象年
    '          vpstr_month :対象月
    '          rvstr_lastday : 取得した月の最終日
    '------------------------------------------------------------------
    Public Function getLastDay(ByRef vpcls_db As z0database, _
                                  ByVal vpstr_year As String, _
                                  ByVal vpstr_month As String, _
                                  ByRef vrstr_lastday As String) As Boolean

        Dim rs As New z0dbResultset
        Dim rvstr_query As String

        ' If isSeiDate rejects the year and month with day "01", no query runs and the method
        ' still returns True with an empty string, so callers must test the string as well as the
        ' result.
        vrstr_lastday = ""
        '対象年月をチェックする
        If lvcls_date.isSeiDate(vpstr_year, vpstr_month, "01") Then
            rvstr_query = ""
            rvstr_query = lvcls_str.addParam(rvstr_query, vpcls_db.getSqlString(vpstr_year))
            rvstr_query = lvcls_str.addParam(rvstr_query, vpcls_db.getSqlString(vpstr_month))
            'マスタファイルの取得
            If vpcls_db.openResultsetFile(rs, LC_CLASS_NAME, "getLastDay", rvstr_query) = False Then
                Call lsetError(vpcls_db.getLastError())
                Exit Function
            End If

            If vpcls_db.isEOF(rs) = False Then
                vrstr_lastday = vpcls_db.getLongValue(rs, "LASTDAY")
            End If

            Call vpcls_db.closeResultset(rs)
        End If

        getLastDay = True
    End Function

    '------------------------------------------------------------------
    'Wp      : getNowTax
    'Feature : 現在の税率を取得する
    'Return  : True : 正常　False : 異常
    'Argment : vpcls_db    : データベースアクセスオブジェクト
    '          vpstr_date :対象日付
    '          vplng_id   :対象ID
    '          rplng_tax  :取得した税率
    'Used    : NSPC0070
    '------------------------------------------------------------------
    Public Function getNowTax(ByRef vpcls_db As z0database, _
                              ByVal vpstr_date As String, _
                              ByVal vplng_id As Integer, _
                              ByRef rplng_tax As Integer) As Boolean

        Dim rs As New z0dbResultset
        Dim rvstr_query As String

        rvstr_query = ""
        ' Date goes first as text, then the ID as a number.
        rvstr_query = lvcls_str.addParam(rvstr_query, vpcls_db.getSqlString(vpstr_date))
        rvstr_query = lvcls_str.addParam(rvstr_query, vpcls_db.getSqlLong(vplng_id))
        'マスタファイルの取得
        If vpcls_db.openResultsetFile(rs, LC_CLASS_NAME, "getNowTax", rvstr_query) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        If vpcls_db.isEOF(rs) = False Then
            ' rplng_tax is never reset here, so with no matching row the caller's earlier value
            ' comes back together with True.
            rplng_tax = vpcls_db.getLongValue(rs, "NOW_TAX")
        End If

        Call vpcls_db.closeResultset(rs)

        getNowTax = True
    End Function

    '------------------------------------------------------------------
    'Wp      : getNewSlipNo
    'Feature : 伝票番号を取得するクエリー
    'Return  : True : 正常　False : 終了
    'Argment : Vpcls_db    : データベースアクセスオブジェクト
    '          vpbln_locked : 更新ロックをかける場合「ON]
    '          vplng_id   : 管轄区分
    'Date    : 2015/04/02
    'Used    :
    '------------------------------------------------------------------
    Public Function getNewSlipNo(ByRef vpcls_db As z0database, _
                                 ByVal vpbln_locked As Boolean, _
                                 ByVal vplng_id As Integer, _
                                 ByRef rplng_no As Integer) As Boolean

        Dim rs As New z0dbResultset
        Dim rvstr_query As String

        rvstr_query = lvcls_str.addParam("", vpcls_db.getSqlLong(vplng_id))
        ' When vpbln_locked is True the second parameter is the text "for update", otherwise it is
        ' empty, so one stored query serves both the locking read and the plain read.
        rvstr_query = lvcls_str.addParam(rvstr_query, IIf(vpbln_locked, "for update", ""))
        If vpcls_db.openResultsetFile(rs, LC_CLASS_NAME, "getNewSlipNo", rvstr_query) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        If vpcls_db.isEOF(rs) = False Then
            rplng_no = vpcls_db.getLongValue(rs, "NO_SLIP")
        End If

        Call vpcls_db.closeResultset(rs)

        ' The result is the stored NO_SLIP plus one, e.g. 41 gives 42; rplng_no is never reset, so
        ' when no row is found the caller's incoming value is incremented instead.
        rplng_no = rplng_no + 1
        getNewSlipNo = True
    End Function

    '------------------------------------------------------------------
    'Wp      : updateSlipNo
    'Feature : 伝票番号を更新するクエリー
    'Return  : True : 正常　False : 終了
    'Argment : Vpcls_db    : データベースアクセスオブジェクト
    '          vplng_id   : 管轄区分
    '          rplng_id   : 取得した伝票番号
    'Used    :
    '------------------------------------------------------------------
    Public Function updateSlipNo(ByRef vpcls_db As z0database, _
                                 ByVal vplng_id As Integer, _
                                 ByVal rplng_no As Integer) As Boolean

        Dim rvstr_query As String

        ' Stores rplng_no exactly as given, with the ID first; nothing is incremented here, so the
        ' number returned by getNewSlipNo is the one to pass in to persist it.
        rvstr_query = lvcls_str.addParam("", vpcls_db.getSqlLong(vplng_id))
        rvstr_query = lvcls_str.addParam(rvstr_query, vpcls_db.getSqlLong(rplng_no))
        If vpcls_db.executeFile(LC_CLASS_NAME, "updateSlipNo", rvstr_query) = False Then
            lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        updateSlipNo = True
    End Function

End Class
