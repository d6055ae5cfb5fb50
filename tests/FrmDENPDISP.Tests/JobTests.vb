Imports System.IO

'==========================================================================================
'   各ジョブ（伝票の種類ごとの表示、取引明細、レイアウトファイル、設定と終了）のテスト
'==========================================================================================
Public Class JobTests

    ''' <summary>34 売上：残高 DKUBN 0 行のヘッダー、顧客名、行ごとの税区分、合計、F11 使用可</summary>
    Public Const C_URIAGE As String =
        "INSERT INTO URTZT (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,GYO,DKUBN,KYAKU,KYKSO,DDATE,TANTO,MEMO1,MEMO2,DATA1,DATA2,DATA3,DATA4,DELDATE) VALUES " &
        "(1,20240401,3,1,1,1001,0,0,9001,2,20240401,42,'メモ1','メモ2',0,4,3530,0,0)," &
        "(1,20240401,3,1,1,1001,1,1,0,0,0,0,'','',1000,0,0,0,0),(1,20240401,3,1,1,1001,2,2,0,0,0,0,'','',2530,0,5,3,0);" &
        "INSERT INTO URTZM (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,GYO,BGYO,JAN,BUMON,KOSU,TAXKUBN,URKIN,URKINS,URKEI,URKEIS,NEBK,NEBKS,TOKUBAI,DELDATE) VALUES " &
        "(1,20240401,3,1,1,1001,1,0,4901234567890,10,2,1,150,165,300,330,0,0,1,0)," &
        "(1,20240401,3,1,1,1001,2,0,777,20,1,0,3000,3300,3000,3300,10,11,0,0)," &
        "(1,20240401,3,1,1,1001,3,0,888,20,1,2,200,200,200,200,0,0,0,0);"

    <Fact>
    Public Sub 売上伝票34()
        ' C_URIAGE stores slip 1001 as a header row (GYO 0, DKUBN 0) for customer 9001 with DATA2
        ' 4 and DATA3 3530, two tender rows of 1000 (DKUBN 1) and 2530 (DKUBN 2), and three item
        ' lines whose TAXKUBN values are 1, 0 and 2.
        subDB_Make(C_URIAGE)
        ' The ten keys are job 34, division 1, company 1, date 20240401, store 3, supplier 0, SEQ
        ' 0, register 1, customer 0 and slip 1001, in the order Main reads them.
        Dim d = fncRun("34 1 1 20240401 3 0 0 1 0 1001")
        Assert.Equal("売上伝票表示", d("lblTITLE"))
        Assert.Equal("売上", d("txtKUBN"))
        Assert.Equal("渋谷店", d("lblTenpo_Nm"))
        Assert.Equal("佐藤商店", d("lblCond1_Nm"))
        Assert.Equal("山田太郎", d("lblTanto_Nm"))
        ' The expected 4 equals both the header's DATA2 and the line quantities 2 + 1 + 1, and
        ' 3,530 equals both DATA3 and the tenders 1000 + 2530.
        Assert.Equal("4", d("txtCond5"))
        Assert.Equal("3,530", d("txtCond7"))
        Assert.Equal(" 特 売 ", d("MrsDENP(0,SUB1)"))
        ' TAXKUBN 1 maps to 内税, 0 to 外税 and 2 to 非課税; the 内税 line expects its URKEIS 330, while
        ' the 外税 line expects its URKEI 3000 rather than URKEIS 3300.
        Assert.Equal(" 内税　", d("MrsDENP(0,DKEI)"))
        Assert.Equal("330", d("MrsDENP(0,UKEI)"))
        Assert.Equal(" 外税　", d("MrsDENP(1,DKEI)"))
        Assert.Equal("3,000", d("MrsDENP(1,UKEI)"))
        Assert.Equal(" 非課税　", d("MrsDENP(2,DKEI)"))
        Assert.Equal("取引", d("F11"))
        Assert.Equal("対象データ 3件を表示しました", d("Msg"))
    End Sub

    <Fact>
    Public Sub 取引明細F11()
        subDB_Make(C_URIAGE)
        ' With the extra argument "11", values read from the 取引明細 screen carry the T. prefix.
        Dim d = fncRun("34 1 1 20240401 3 0 0 1 0 1001", "11")
        Assert.Equal("取引明細", d("T.lblTITLE"))
        Assert.Equal("取引", d("T.MrsTENDER.Head(0)"))
        ' The tender rows map DKUBN 1 to 現金 and DKUBN 2 to クレジット, with DATA1 shown as KINGAKU
        ' (1,000 and 2,530) and the second row's DATA4 3 as KAISU.
        Assert.Equal("現金", d("T.MrsTENDER(0,KEINM)"))
        Assert.Equal("1,000", d("T.MrsTENDER(0,KINGAKU)"))
        Assert.Equal("クレジット", d("T.MrsTENDER(1,KEINM)"))
        Assert.Equal("2,530", d("T.MrsTENDER(1,KINGAKU)"))
        Assert.Equal("VISA", d("T.MrsTENDER(1,CREJITNM)"))
        Assert.Equal("3", d("T.MrsTENDER(1,KAISU)"))
        ' F1 で取引明細を閉じ、伝票に戻る
        Assert.Equal("True", d("AFTER11"))
    End Sub

    <Fact>
    Public Sub 発注伝票33()
        subDB_Make("INSERT INTO HACYU VALUES " &
            "(1,20240401,3,1,700,5001,1,20240410,42,'至急','午前',4901234567890,10,12,100,150,20240405,10,0)," &
            "(1,20240401,3,1,700,5001,2,20240410,42,'至急','午前',777,20,5,200,300,0,0,0);")
        ' Supplier 700 and slip 5001 select both HACYU rows; the stored dates 20240410 and
        ' 20240405 are expected formatted as 2024/04/10 and 2024/04/05.
        Dim d = fncRun("33 1 1 20240401 3 700 0 0 0 5001")
        Assert.Equal("発注伝票表示", d("lblTITLE"))
        Assert.Equal("仕入（単品）", d("txtKUBN"))
        Assert.Equal("東京食品", d("lblCond1_Nm"))
        Assert.Equal("2024/04/10", d("txtDDate"))
        Assert.Equal("りんごジュース", d("MrsDENP(0,JANNM)"))
        Assert.Equal("12", d("MrsDENP(0,KOSU)"))
        Assert.Equal("2024/04/05", d("MrsDENP(0,SUB1)"))
        Assert.Equal("10", d("MrsDENP(0,SUB2)"))
        ' 商品マスターの無い行も名称空白で出る。仕入日・仕入数量が 0 なら空欄
        Assert.Equal(" ", d("MrsDENP(1,JANNM)"))
        Assert.Equal("", d("MrsDENP(1,SUB1)"))
        Assert.Equal("", d("MrsDENP(1,SUB2)"))
    End Sub

    <Fact>
    Public Sub 仕入伝票36()
        subDB_Make("INSERT INTO SITZT (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,DDATE,TANTO,MEMO,ITAK,SORYO,NEBIKI,TKOSU,TDKEIN,TUKEIN,DELDATE) VALUES " &
            "(1,20240402,3,3,700,11,6001,20240401,42,'値引分',1,500,100,4,1200,1600,0);" &
            "INSERT INTO SITZM (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,GYO,BGYO,JAN,BUMON,KOSU,DKINN,DKEIN,UKINN,UKEIN,TOKUBAI,DELDATE) VALUES " &
            "(1,20240402,3,3,700,11,6001,1,0,4901234567890,10,0,300,1200,400,1600,1,0)," &
            "(1,20240402,3,3,700,11,6001,2,0,777,10,2,0,500,0,0,0,0);")
        ' Division 3 shows as 値引, and with slip argument 0 the header stored under DENP 6001 is
        ' expected to be found through supplier 700 and SEQ 11; ITAK 1 gives 委託, and SORYO 500,
        ' NEBIKI 100 and TDKEIN 1200 fill txtCond3, txtCond4 and txtCond6.
        Dim d = fncRun("36 3 1 20240402 3 700 11 0 0 0")
        Assert.Equal("仕入伝票表示", d("lblTITLE"))
        Assert.Equal("値引", d("txtKUBN"))
        Assert.Equal("東京食品", d("lblCond1_Nm"))
        Assert.Equal(" 委　託 ", d("txtCond2"))
        Assert.Equal("500", d("txtCond3"))
        Assert.Equal("100", d("txtCond4"))
        Assert.Equal("1,200", d("txtCond6"))
        ' 値引は 金額 / 単価 を数量とする
        Assert.Equal("4", d("MrsDENP(0,KOSU)"))
        Assert.Equal(" 特 売 ", d("MrsDENP(0,SUB1)"))
        ' 単価 0 の値引行は保存された数量のまま
        Assert.Equal("2", d("MrsDENP(1,KOSU)"))
    End Sub

    ''' <summary>
    ''' Four IDOTZ slips, one each for divisions 1, 3, 11 and 12 under SEQ 21 to 24; the first
    ''' carries ATEN 5, HINBAN_N 7 and NDATE 20240405, the second BUMON 10 and ABUMON 20.
    ''' </summary>
    Private Const C_IDOU As String =
        "INSERT INTO IDOTZ (KAISYA,S_DATE,TENPO,KUBN,SEQ,DENP,GYO,BGYO,ATEN,HINBAN_N,DDATE,NDATE,TANTO,MEMO,JAN,BUMON,ABUMON,FRKUBN,KOSU,DKIN,UKIN,DKEI,UKEI,DELDATE) VALUES " &
        "(1,20240403,3,1,21,7001,1,0,5,7,20240403,20240405,42,'店間',4901234567890,10,0,0,2,100,150,200,300,0)," &
        "(1,20240403,3,3,22,7002,1,0,0,0,20240403,0,42,'部門',0,10,20,0,3,100,150,300,450,0)," &
        "(1,20240403,3,11,23,7003,1,0,0,0,20240403,0,42,'廃棄',4901234567890,10,0,2,1,100,150,100,150,0)," &
        "(1,20240403,3,12,24,7004,1,0,0,0,20240403,0,42,'戻入',4901234567890,10,0,3,1,100,150,100,150,0);"

    <Fact>
    Public Sub 移動店間38_01()
        subDB_Make(C_IDOU)
        ' Division 1 with SEQ 21 picks the first C_IDOU row; without the SNAME row the partner
        ' store is expected to be ATEN 5.
        Dim d = fncRun("38 1 1 20240403 3 0 21 0 0 0")
        Assert.Equal("移動(店間移動)伝票表示", d("lblTITLE"))
        Assert.Equal("移動(店間)", d("txtKUBN"))
        Assert.Equal("5", d("txtCond1"))
        Assert.Equal("新宿店", d("lblCond1_Nm"))
        Assert.Equal("2024/04/05", d("txtCond2"))
        Assert.Equal("200", d("MrsDENP(0,DKEI)"))
        ' Ｓ名称 999/337 が 0 以外なら HINBAN_N が相手店舗
        subDB_Make(C_IDOU & "INSERT INTO SNAME VALUES (1,999,337,'',1);")
        d = fncRun("38 1 1 20240403 3 0 21 0 0 0")
        Assert.Equal("7", d("txtCond1"))
        Assert.Equal("池袋店", d("lblCond1_Nm"))
    End Sub

    <Fact>
    Public Sub 振替部門38_03()
        subDB_Make(C_IDOU)
        ' For the division 3 row, the JAN column is expected to show the source department BUMON
        ' 10 with its name, and the BUMON column ABUMON 20 with its name.
        Dim d = fncRun("38 3 1 20240403 3 0 22 0 0 0")
        Assert.Equal("振替(部門)", d("txtKUBN"))
        Assert.Equal("振替元部門", d("MrsDENP.Head(0)"))
        Assert.Equal("10", d("MrsDENP(0,JAN)"))
        Assert.Equal("食品", d("MrsDENP(0,JANNM)"))
        Assert.Equal("20", d("MrsDENP(0,BUMON)"))
        Assert.Equal("雑貨", d("MrsDENP(0,BUMONNM)"))
    End Sub

    <Fact>
    Public Sub 振替在庫38_11_12()
        subDB_Make(C_IDOU)
        ' Divisions 11 and 12 select the third and fourth C_IDOU rows by SEQ 23 and 24;
        ' lblCond1_Nm expects 廃棄 and 戻入, the same text as their MEMO values.
        Dim d = fncRun("38 11 1 20240403 3 0 23 0 0 0")
        Assert.Equal("移動(在庫－)伝票表示", d("lblTITLE"))
        Assert.Equal("振替(マイナス)", d("txtKUBN"))
        Assert.Equal("廃棄", d("lblCond1_Nm"))
        d = fncRun("38 12 1 20240403 3 0 24 0 0 0")
        Assert.Equal("移動(在庫＋)伝票表示", d("lblTITLE"))
        Assert.Equal("振替(プラス)", d("txtKUBN"))
        Assert.Equal("戻入", d("lblCond1_Nm"))
    End Sub

    <Fact>
    Public Sub 棚卸39()
        ' All four TNATZ rows belong to SEQ 31 and differ in the second-to-last value, 0, 1, 2 and
        ' 9, which the checks below map to a blank, 商品ナシ, 店舗ナシ and その他; only the 9 row is checked
        ' for an orange JAN cell.
        subDB_Make("INSERT INTO TNATZ VALUES " &
            "(1,20240331,3,1,31,2,8001,1,0,42,15,1,4901234567890,10,5,100,150,500,750,0,0)," &
            "(1,20240331,3,1,31,2,8001,2,0,42,15,1,999,10,1,0,0,0,0,1,0)," &
            "(1,20240331,3,1,31,2,8001,3,0,42,15,1,998,10,1,0,0,0,0,2,0)," &
            "(1,20240331,3,1,31,2,8001,4,0,42,15,1,997,10,1,0,0,0,0,9,0);")
        Dim d = fncRun("39 1 1 20240331 3 0 31 0 0 0")
        Assert.Equal("棚卸伝票表示", d("lblTITLE"))
        Assert.Equal("棚卸", d("txtKUBN"))
        Assert.Equal("2", d("txtCond1"))
        Assert.Equal("15", d("txtCond2"))
        Assert.Equal("ＨＴ", d("txtCond3"))
        Assert.Equal("", d("MrsDENP(0,SUB1)"))
        Assert.Equal("商品ナシ", d("MrsDENP(1,SUB1)"))
        Assert.Equal("店舗ナシ", d("MrsDENP(2,SUB1)"))
        Assert.Equal("その他", d("MrsDENP(3,SUB1)"))
        Assert.Equal("Orange", d("MrsDENP(3,JAN).Back"))
    End Sub

    <Fact>
    Public Sub 売掛入金40()
        subDB_Make("INSERT INTO URTZT (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,GYO,DKUBN,KYAKU,TANTO,MEMO1,DATA1,DELDATE) VALUES " &
            "(1,20240404,3,30,0,9101,1,1,9001,42,'4月分',5000,0);")
        ' A KUBN 30 URTZT row with register 0 and slip 9101; DKUBN 1 is expected as 現金入金, MEMO1 as
        ' BIKOU and DATA1 5000 as KEI3.
        Dim d = fncRun("40 1 1 20240404 3 0 0 0 0 9101")
        Assert.Equal("売掛入金伝票表示", d("lblTITLE"))
        Assert.Equal("売掛入金", d("txtKUBN"))
        Assert.Equal("佐藤商店", d("lblCond1_Nm"))
        Assert.Equal("現金入金", d("MrsDENP(0,KAMOKUNM)"))
        Assert.Equal("4月分", d("MrsDENP(0,BIKOU)"))
        Assert.Equal("5,000", d("MrsDENP(0,KEI3)"))
    End Sub

    <Fact>
    Public Sub 買掛支払41()
        subDB_Make("INSERT INTO SITZT (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,GYO,TANTO,MEMO,SKEI,TESURYO,TKKEIN,TAXKKIN,DELDATE) VALUES " &
            "(1,20240405,3,21,700,41,9201,1,42,'振込',10000,330,50,20,0)," &
            "(1,20240405,3,21,123,41,9201,2,42,'取消',1000,0,0,0,99999999);")
        ' Supplier argument 0 with SEQ 41 lists both rows; the first row's SKEI 10000, TESURYO
        ' 330, TKKEIN 50 and TAXKKIN 20 match KEI1 10000 − 330 = 9670, KEI2 330 and KEI3 10000 +
        ' 50 + 20 = 10070.
        Dim d = fncRun("41 1 1 20240405 3 0 41 0 0 0")
        Assert.Equal("買掛支払伝票表示", d("lblTITLE"))
        Assert.Equal("東京食品", d("MrsDENP(0,SIIRENM)"))
        Assert.Equal("買掛支払", d("MrsDENP(0,KAMOKUNM)"))
        Assert.Equal("9,670", d("MrsDENP(0,KEI1)"))
        Assert.Equal("330", d("MrsDENP(0,KEI2)"))
        Assert.Equal("10,070", d("MrsDENP(0,KEI3)"))
        ' The second row, supplier 123 with DELDATE 99999999, is expected as エラー followed by its
        ' code right-aligned in nine characters, with an orange KEI3 cell.
        Assert.Equal("エラー      123", d("MrsDENP(1,SIIRE)"))
        Assert.Equal("Orange", d("MrsDENP(1,KEI3).Back"))
    End Sub

    <Fact>
    Public Sub 取置71()
        ' Every URTZ table name in C_URIAGE becomes TRTZ, so slip 1001 is expected to show as a 取置
        ' slip with the same customer, quantity and first-line amount.
        subDB_Make(C_URIAGE.Replace("URTZ", "TRTZ").Replace(",CCD", "").Replace(",9001,0,2", ",9001,2").Replace(",0,0,2", ",0,2"))
        Dim d = fncRun("71 1 1 20240401 3 0 0 1 0 1001")
        Assert.Equal("取置伝票表示", d("lblTITLE"))
        Assert.Equal("取置", d("txtKUBN"))
        Assert.Equal("佐藤商店", d("lblCond1_Nm"))
        Assert.Equal("4", d("txtCond5"))
        Assert.Equal(" 内税　", d("MrsDENP(0,DKEI)"))
        Assert.Equal("330", d("MrsDENP(0,UKEI)"))
        Assert.Equal("取引", d("F11"))
    End Sub

    <Fact>
    Public Sub 経費伝票151()
        subDB_Make("INSERT INTO IDOTZ (KAISYA,S_DATE,TENPO,KUBN,SEQ,DENP,GYO,BGYO,TANTO,MEMO,FRKUBN,KOSU,UKEI,DELDATE) VALUES " &
            "(1,20240407,3,51,61,9401,1,0,42,'電球',8,2,1980,0);")
        ' The division argument 0 differs from the stored KUBN 51, so the slip is expected to be
        ' found through SEQ 61, with FRKUBN 8 shown as 消耗品費.
        Dim d = fncRun("151 0 1 20240407 3 0 61 0 0 0")
        Assert.Equal("経費伝票", d("lblTITLE"))
        Assert.Equal("経費伝票", d("txtKUBN"))
        Assert.Equal("消耗品費", d("MrsDENP(0,KAMOKUNM)"))
        Assert.Equal("電球", d("MrsDENP(0,BIKOU)"))
        Assert.Equal("1,980", d("MrsDENP(0,KEI3)"))
    End Sub

    <Fact>
    Public Sub 商品組替81()
        subDB_Make("INSERT INTO IDOTZ (KAISYA,S_DATE,TENPO,KUBN,SEQ,DENP,GYO,BGYO,TANTO,MEMO,JAN,BUMON,KOSU,DKIN,UKIN,DKEI,UKEI,DELDATE) VALUES " &
            "(1,20240408,3,11,71,9451,1,0,42,'分解',4901234567890,10,1,1200,1500,1200,1500,0)," &
            "(1,20240408,3,11,71,9451,2,0,42,'分解',777,10,12,100,125,1200,1500,0);")
        ' Both rows total 1200 and 1500: one unit at 1200/1500 and 12 units at 100/125; the first
        ' line expects 商品分解 in D2 and the following line ↓↓↓↓↓.
        Dim d = fncRun("81 11 1 20240408 3 0 71 0 0 0")
        Assert.Equal("商品組替伝票表示", d("lblTITLE"))
        Assert.Equal("商品組替", d("txtKUBN"))
        Assert.Equal("商品分解", d("txtCond1"))
        Assert.Equal("商品分解", d("MrsDENP(0,D2)"))
        Assert.Equal("↓↓↓↓↓", d("MrsDENP(1,D2)"))
    End Sub

    <Fact>
    Public Sub 受注明細87()
        subDB_Make("INSERT INTO JYTZM VALUES (1,20240409,1,81,3,9501,1,0,4901234567890,700,3,4500,9001,9002,20240410,20240415,0);")
        ' The only JYTZM row holds 81 in its fourth position, matching the SEQ argument that
        ' txtDenp expects back; codes 700, 9001 and 9002 are expected as code:name pairs, and
        ' DDATE as the second stored date.
        Dim d = fncRun("87 1 1 20240409 3 0 81 0 0 0")
        Assert.Equal("受注明細表示", d("lblTITLE"))
        Assert.Equal("受注明細", d("txtKUBN"))
        Assert.Equal("81", d("txtDenp"))
        Assert.Equal("700:東京食品", d("MrsDENP(0,SIIRE)"))
        Assert.Equal("9001:佐藤商店", d("MrsDENP(0,KYAKU)"))
        Assert.Equal("9002:鈴木配送", d("MrsDENP(0,CCD)"))
        Assert.Equal("2024/04/15", d("MrsDENP(0,DDATE)"))
    End Sub

    <Fact>
    Public Sub 売上顧客別234()
        subDB_Make("INSERT INTO URTZM (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,GYO,BGYO,KYAKU,CCD,KYKSO,DDATE,TANTO,JAN,KOSU,TAXKUBN,URKIN,URKINS,URKEI,URKEIS,NEBK,NEBKS,DELDATE) VALUES " &
            "(1,20240410,3,1,2,9601,1,0,9001,9001,1,20240410,42,4901234567890,2,0,100,110,200,220,0,0,0)," &
            "(1,20240410,3,1,2,9601,2,0,9002,9002,1,20240410,42,777,1.5,1,200,220,300,330,0,0,0);")
        ' The two lines belong to customers 9001 and 9002; txtCond1 expects the first line's JAN,
        ' KOSU 2 and 1.5 show with two decimals and total 3.50, and 530 is URKEI 200 of the
        ' TAXKUBN 0 line plus URKEIS 330 of the TAXKUBN 1 line, as in 売上伝票34.
        Dim d = fncRun("234 1 1 20240410 3 0 0 2 0 9601")
        Assert.Equal("4901234567890", d("txtCond1"))
        Assert.Equal("佐藤商店", d("MrsDENP(0,JANNM)"))
        Assert.Equal("2.00", d("MrsDENP(0,KOSU)"))
        Assert.Equal("1.50", d("MrsDENP(1,KOSU)"))
        Assert.Equal("3.50", d("txtCond5"))
        Assert.Equal("530", d("txtCond7"))
    End Sub

    <Fact>
    Public Sub 仕入明細236()
        subDB_Make("INSERT INTO SITZM (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,GYO,BGYO,TANTO,JAN,BUMON,KOSU,DKINN,DKEIN,HSDATE,DELDATE) VALUES " &
            "(1,20240411,3,1,700,91,9701,1,0,42,4901234567890,10,2,300,600,20240412,0)," &
            "(1,20240411,3,1,700,91,9701,2,0,42,777,10,0.25,1000,250,0,0);")
        ' The date argument is 0, so the rows dated 20240411 are expected to be found by SEQ 91;
        ' KOSU 2 + 0.25 gives 2.25, DKEIN 600 + 250 gives 850, and HSDATE 20240412 shows as SUB2.
        Dim d = fncRun("236 1 1 0 3 0 91 0 0 0")
        Assert.Equal("仕入", d("txtKUBN"))
        Assert.Equal("東京食品", d("MrsDENP(0,BUMONNM)"))
        Assert.Equal("2.00", d("MrsDENP(0,KOSU)"))
        Assert.Equal("0.25", d("MrsDENP(1,KOSU)"))
        Assert.Equal("2024/04/12", d("MrsDENP(0,SUB2)"))
        Assert.Equal("2.25", d("txtCond5"))
        Assert.Equal("850", d("txtCond6"))
    End Sub

    <Fact>
    Public Sub 売上得意先日別334()
        subDB_Make("INSERT INTO URTZM (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,GYO,BGYO,KYAKU,CCD,JAN,KOSU,TAXKUBN,URKIN,URKINS,URKEI,URKEIS,NEBK,NEBKS,DELDATE) VALUES " &
            "(1,20240412,3,1,1,9801,1,0,9001,9001,4901234567890,1,0,100,110,100,110,0,0,0)," &
            "(1,20240412,5,1,1,9802,1,0,9001,9001,4901234567890,2,1,100,110,200,220,0,0,0)," &
            "(1,20240412,3,1,1,9803,1,0,9001,9001,4901234567890,5,0,100,110,500,550,0,0,0);" &
            "INSERT INTO URTZT (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,KYAKU,DKUBN,DELDATE) VALUES " &
            "(1,20240412,3,1,1,9801,9001,3,0),(1,20240412,5,1,1,9802,9001,3,0),(1,20240412,3,1,1,9803,9001,0,0);")
        ' Store argument 0 with customer 9001 is expected to list slips from stores 3 and 5; only
        ' 9801 and 9802 have a DKUBN 3 header, giving KOSU 1 + 2 = 3.00 and 100 (URKEI, TAXKUBN 0)
        ' + 220 (URKEIS, TAXKUBN 1) = 320.
        Dim d = fncRun("334 0 1 20240412 0 0 0 0 9001 0")
        Assert.Equal("9001", d("txtCond1"))
        Assert.Equal("佐藤商店", d("lblCond1_Nm"))
        ' DKUBN 3 の行が無い伝票 9803 は出ない
        Assert.Equal("2", d("MrsDENP.RowCount"))
        Assert.Equal("9801", d("MrsDENP(0,SUB1)"))
        Assert.Equal("3.00", d("txtCond5"))
        Assert.Equal("320", d("txtCond7"))
    End Sub

    <Fact>
    Public Sub 仕入伝票336()
        subDB_Make("INSERT INTO SITZT (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,DDATE,TANTO,MEMO,ITAK,SORYO,NEBIKI,TKOSU,TDKEIN,TUKEIN,DELDATE) VALUES " &
            "(1,20240413,3,1,700,92,9901,20240412,42,'入荷',0,0,0,3,900,1200,0);" &
            "INSERT INTO SITZM (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,GYO,BGYO,JAN,BUMON,KOSU,DKINN,DKEIN,UKINN,UKEIN,TOKUBAI,HINBAN,DELDATE) VALUES " &
            "(1,20240413,3,1,700,92,9901,1,0,4901234567890,10,2,300,600,400,800,0,'HB-1',0)," &
            "(1,20240413,3,1,700,92,9901,2,0,777,10,1,300,300,400,400,0,'HB-1',99999999);")
        ' Row 2 has DELDATE 99999999 and is expected to be flagged エラー with an orange JAN cell;
        ' txtCond6's 900 equals both TDKEIN and the rows' DKEIN 600 + 300.
        Dim d = fncRun("336 1 1 20240413 3 700 92 0 0 0")
        Assert.Equal("仕入", d("txtKUBN"))
        Assert.Equal("品 番", d("lblBiko2"))
        Assert.Equal("HB-1", d("txtBiko2"))
        Assert.Equal("900", d("txtCond6"))
        Assert.Equal("エラー", d("MrsDENP(1,D1)"))
        Assert.Equal("Orange", d("MrsDENP(1,JAN).Back"))
        Assert.NotEqual("Orange", d("MrsDENP(0,JAN).Back"))
        ' 値引（区分 3）で単価 0 の行は保存された数量のまま
        subDB_Make("INSERT INTO SITZT (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,DELDATE) VALUES (1,20240413,3,3,700,93,9902,0);" &
            "INSERT INTO SITZM (KAISYA,S_DATE,TENPO,KUBN,SIIRE,SEQ,DENP,GYO,BGYO,JAN,BUMON,KOSU,DKINN,DKEIN,DELDATE) VALUES " &
            "(1,20240413,3,3,700,93,9902,1,0,777,10,2,0,600,0);")
        ' Division 3 with SEQ 93 selects the second slip, whose single line has DKINN 0 and KOSU
        ' 2.
        d = fncRun("336 3 1 20240413 3 700 93 0 0 0")
        Assert.Equal("2", d("MrsDENP(0,KOSU)"))
    End Sub

    <Fact>
    Public Sub レイアウトファイル()
        subDB_Make(C_URIAGE)
        Dim d = fncRun("34 1 1 20240401 3 0 0 1 0 1001")
        ' 初回は既定値で書き出す
        Assert.Contains("<XmlEL_34>商品コード,商品名称", File.ReadAllText(mstrLAYOUT, Shift_JIS))
        ' 次回からはファイルの見出しを使う
        subFile_Replace(mstrLAYOUT, "Xmlタイトル", "発注,売上のテスト,仕入,店間,部門,在庫－,在庫＋,棚卸,入金,支払,取置,経費,組替,受注,")
        ' The run below checks the second entry of the new title list and the first XmlEL_34
        ' heading.
        subFile_Replace(mstrLAYOUT, "XmlEL_34", "JANコード,商品名称,商品名称,商品名称,部門,部門名称,部門名称,特売,,,数量,,税,単価,合計,値引")
        d = fncRun("34 1 1 20240401 3 0 0 1 0 1001")
        Assert.Equal("売上のテスト", d("lblTITLE"))
        Assert.Equal("JANコード", d("MrsDENP.Head(0)"))
    End Sub

    <Fact>
    Public Sub 設定と終了()
        subDB_Make(C_URIAGE)
        subFile_Replace(mstrINI, "Xml担当者", "42")
        subFile_Replace(mstrINI, "Xml担当Level", "3")
        ' The INI holds person 42 and level 3 before the run with extra argument "1"; afterwards
        ' the form is expected closed, with the INI holding the person code padded to five digits,
        ' 00042, and level 3.
        Dim d = fncRun("34 1 1 20240401 3 0 0 1 0 1001", "1")
        Assert.Equal("True", d("CLOSED"))
        Dim strINI As String = File.ReadAllText(mstrINI, Shift_JIS)
        Assert.Contains("<Xml担当者>00042</Xml担当者>", strINI)
        Assert.Contains("<Xml担当Level>3</Xml担当Level>", strINI)
    End Sub

End Class
