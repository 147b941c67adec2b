Namespace XCM

    ''' <summary>
    ''' （説明）環境マスタ (XTM_ENV) の値
    ''' </summary>
    ''' <remarks>clsSysMst.ctlEnvData から使う。キーは Enum_ENV の値 (XTM_ENV.ENV_NO)。</remarks>
    Public Class datEnv

#Region "列挙型"

        ''' <summary>
        ''' 環境マスタのキー (XTM_ENV.ENV_NO)
        ''' </summary>
        ''' <remarks>同じ設定を別の名前で読む箇所があるため、同じ意味の名前は同じ値とする。</remarks>
        Public Enum Enum_ENV
            ''' <summary>病歴番号の見出し</summary>
            ENV_HISTORY_NO = 1
            BYOREKI_NO = 1
            BYORI_NO_HED = 1
            mtiNO_MTI = 1
            ConHspSrc = 1
            cMonSrchName = 1
            HOSPITAL_NAME_SHORT = 1
            PATIENT_ID_Title = 1
            ENV02 = 1
            ''' <summary>日付直接入力区分 (生年月日の書式)</summary>
            CLD02 = 2
            ''' <summary>バーコード出力 (0:使用しない)</summary>
            cTotalOptr = 3
            ''' <summary>がん登録の使用 (0:使用しない)</summary>
            cGanFlg = 4
            ''' <summary>カレンダー対象 (0:未使用 1,2:入退院歴のみ)</summary>
            cCalTgt = 5
            ''' <summary>分娩ボタンの使用 (0:使用しない)</summary>
            eUseChildbirth = 6
            ''' <summary>救命救急ボタンの使用 (0:使用しない)</summary>
            eUseEmerg = 7
            ''' <summary>新患区分 (3:主科以外のサマリ状況を隠す)</summary>
            eNewPatientChk = 8
            ''' <summary>サマリの保存復元日付の基準</summary>
            MEN_SUMMARY_SAVE_RESTORE_DT = 9
            ''' <summary>事業所番号</summary>
            eJIGYOSYO_NO = 10
            ''' <summary>事業所区分 (3,4:医療費チェックを行わない)</summary>
            ENV_JGS = 11
            ''' <summary>転科時の開始日と終了日の関係</summary>
            eCHANGE_DEPT_STR_AND_END_RELASHIP = 12
            ChangeDeptStrAndEndRelaShip = 12
            ''' <summary>診療開始日・診療終了日の利用 (1:利用する)</summary>
            eATTEND_DATE_KUBUN = 13
            ATTEND_DATE = 13
            ''' <summary>医療費の入力方法</summary>
            eMED_COST_INPUT = 14
            ''' <summary>登録者の設定方式</summary>
            eREGIST_PERSON_SET = 15
            ''' <summary>病名の並び順</summary>
            eSORT_DISEASE = 16
            sortDisease = 16
            e045_DISEASENM_DSPORDER = 16
            ''' <summary>手術の並び順</summary>
            eSORT_OPE = 17
            OPE_SORT = 17
            SPT_ORDER_CRITERION = 17
            ''' <summary>治療処置の並び順</summary>
            CARE_SORT = 18
            GRID_SORT_OPE = 18
            ''' <summary>検査の並び順</summary>
            TEST_SORT = 19
            r090 = 19
            ''' <summary>終了転帰の死亡重複</summary>
            eEND_OUTCOME_DUP_DEATH = 20
            ''' <summary>病歴番号の桁 (開始位置)</summary>
            eBYOREKI_MIN_POSITION = 21
            ''' <summary>病歴番号の桁 (桁数)</summary>
            eBYOREKI_MAX_POSITION = 22
            ''' <summary>終了時刻・開始時刻の関連付け (1:する)</summary>
            eEndTime_StartTime_AscrepancySetting = 23
            ''' <summary>CH番号の複数管理 (0:しない)</summary>
            eChNoMul = 24
            ''' <summary>分娩日のチェックレベル</summary>
            eCheckLevel = 25
            ''' <summary>市町村名 (帳票)</summary>
            eSHICHOSON_NM = 26
            ''' <summary>形態コードの英語表示 (2:英語)</summary>
            e044_IDCO_ENGLISH_FLAG = 27
            EN_LANGUAGE_MODE = 27
            Morphology = 27
            ''' <summary>診断評価者の入力 (1:任意必須)</summary>
            e064_Diagnosis_Assessor_Flag = 28
            ''' <summary>病名評価者コードの入力方式 (0:使用しない)</summary>
            e081_Byosho_Assessor_Code_Input = 29
            ''' <summary>がん登録の対象 (全病名/主病名)</summary>
            CNR_OBJECT_MODE = 30
            ''' <summary>病名の貸出 (重複病名の許可)</summary>
            DISEASE_RENTAL = 31
            ''' <summary>医療費の項目設定 (医科・小児科)</summary>
            CSTSW_MED = 32
            ''' <summary>入院期間の計算方法</summary>
            CST_ACCCOMPSERCAL = 33
            ''' <summary>同日入退院の入院期間の表示</summary>
            CST_ACCCOMPSER_SAMEDAY = 34
            ''' <summary>DPC モデル改訂日</summary>
            CST_DPC_CHANGE_DATE_2008 = 36
            CST_DPC_CHANGE_DATE_2010 = 37
            CST_DPC_CHANGE_DATE_2012 = 38
            CST_DPC_CHANGE_DATE_2014 = 39
            ''' <summary>在院日数の計算方法</summary>
            CST_HSPDAYS_CALCMODE = 40
            ''' <summary>術前日数に入院日を含める (1:含める)</summary>
            CST_INCLUDE_FIRST_DPM = 41
            ''' <summary>術後日数に退院日を含める (1:含める)</summary>
            CST_INCLUDE_LEFT_DPM = 42
            ''' <summary>主科の転科チェック</summary>
            CST_MAIN_DPM = 43
            ''' <summary>原因入力の警告 (1:警告する)</summary>
            CauseInputWarning = 44
            ''' <summary>病名調整の警告 (1:警告する)</summary>
            DiseaseAdjustWarning = 45
            ''' <summary>医師のチェック (1:警告する)</summary>
            DocCheck = 46
            ''' <summary>病棟のチェック (1:警告する)</summary>
            WardCheck = 47
            ''' <summary>性状病名のチェック (1:する)</summary>
            NaturePat = 48
            ''' <summary>登録状況の設定方法 (2:退院で完了)</summary>
            RegStatusSetProc = 49
            ''' <summary>科歴の連続チェック (0:前科終了日と一致)</summary>
            ENV00005 = 50
            ''' <summary>医師の診療日チェック (1:する)</summary>
            ENV00007 = 51
            ''' <summary>新生児番号の重複チェック</summary>
            ENV00058 = 52
            ''' <summary>終了転帰死亡時の開始経路チェック (1:する)</summary>
            ENV00059 = 53
            ''' <summary>病理番号の重複チェック (1:する)</summary>
            ENV00065 = 54
            ''' <summary>分娩日を入退院日で考慮 (1:する)</summary>
            ENV10_CHK_CB_DT = 55
            ''' <summary>医療費の表示 (0:隠す)</summary>
            ENV15 = 56
            ''' <summary>退院日の表示 (0:退院日)</summary>
            ENV65 = 57
            ''' <summary>母親の名称</summary>
            ENV_012_15 = 58
            ''' <summary>点数表コードの必須 (1:必須)</summary>
            ENV_CD_DISPLAY = 59
            ''' <summary>手術日の基準 (1:入退院日)</summary>
            ENV_SHINRYOUKA = 60
            ''' <summary>麻酔の必須 (1:必須)</summary>
            ENV_START_COMMENT = 61
            ''' <summary>再入院項目の取得元</summary>
            FILEKEY_TOPIC = 62
            ''' <summary>ICD10 の必須 (0:必須)</summary>
            Flow_Reg_Date = 63
            ''' <summary>死亡時の病名転帰の必須 (1:必須)</summary>
            Death_Out_Req_NonReq = 64
            ''' <summary>処置日の必須 (2:任意)</summary>
            H_D_DIISYTY = 65
            ''' <summary>ICD9 入力方式</summary>
            ICD9_INPUT_MODE = 66
            ''' <summary>貸出物の DPC 日付ロック</summary>
            LENDITEM_DPCDT_LOCK = 67
            ''' <summary>貸出物の不実記載</summary>
            LENDITEM_FALSE_STATEMENT = 68
            ''' <summary>医療費の入力方式 (1,2:入院単位 3,4:科歴単位。MEN000F010.Enum_EditHspFlag)</summary>
            MEN_EDIT_HOSP_FLAG = 69
            CST_DISPKIND_MED_REQURIED_TIME = 69
            ''' <summary>手術の表示項目</summary>
            OPE_DSP_ITM = 70
            ''' <summary>患者管理番号の単位</summary>
            PATIENT_MANAGEMENT_NO = 71
            ''' <summary>手術者死亡フラグの必須</summary>
            SPT_SOULD_PSN_DEATH_FLG = 72
            ''' <summary>指導者死亡フラグの必須</summary>
            SPT_GRD_PSN_DEATH_FLG = 73
            ''' <summary>第一指導者の見出し</summary>
            SPT_1ST_GRD_COMMENT = 74
            ''' <summary>手術の抽出条件 (DPC)</summary>
            SUJUTU = 75
            ''' <summary>在院日数の計算 (1:入退院日時から)</summary>
            hospital = 76
            ''' <summary>在院日数の固定値</summary>
            jyuuyouteisuu = 77
            ''' <summary>予定在院日数の計算 (1:する)</summary>
            p_READMISSION = 78
            ''' <summary>再入院チェック (2:科歴と比較)</summary>
            p_READMISSION_CHK = 79
            ''' <summary>検査日の必須 (2:任意)</summary>
            r130 = 80
            ''' <summary>救命救急の同日入退時在室日数</summary>
            中央病院診療科同日入退時在室日数 = 81
            ''' <summary>救命救急の日付境界 (0:科歴 1:入退院)</summary>
            固定診療科日付境界値入退院日基準 = 82
            ''' <summary>医療費の計上方式 (0:入退院単位)</summary>
            計上方式 = 83
        End Enum

        ''' <summary>患者管理番号の単位 (Enum_ENV.PATIENT_MANAGEMENT_NO の値)</summary>
        Public Enum Enum_PATIENT_MANAGEMENT_NO
            PATIENT_NO = 0
            HOSPITALIZE_HISTORY_NO = 1
            CH_HISTORY_NO = 2
        End Enum

        ''' <summary>出勤日区分 (Enum_ENV.eATTEND_DATE_KUBUN の値)</summary>
        Public Enum Enum_ENV_ATTEND_DATE_KUBUN
            _ON = 1
        End Enum

        ''' <summary>トランザクション制御 (clsDB.ctlTran の引数)</summary>
        Public Enum Enum_TRAN
            TRAN_BEGIN = 0
            TRAN_COMMIT = 1
            TRAN_ROLLBACK = 2
        End Enum

#End Region

#Region "メンバー変数"
        ''' <summary>ENV_NO → 設定値</summary>
        Private _values As New Dictionary(Of Integer, String)
#End Region

#Region "メソッド"

        ''' <summary>
        ''' 環境値を取得する
        ''' </summary>
        ''' <param name="pKey">キー</param>
        ''' <returns>設定値 (未登録は空文字)</returns>
        Public Function getEnv(ByVal pKey As Enum_ENV) As String
            Dim ret As String = Nothing
            If _values.TryGetValue(CInt(pKey), ret) AndAlso ret IsNot Nothing Then Return ret
            Return String.Empty
        End Function

        ''' <summary>
        ''' 環境マスタ (XTM_ENV) を読み込む
        ''' </summary>
        Public Sub Load()
            _values.Clear()
            Dim dt As New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT ENV_NO, ENV_VALUE FROM XTM_ENV")
                db.execQueryDa(dt)
            End Using
            For Each dr As DataRow In dt.Rows
                _values(CInt(dr("ENV_NO"))) = If(IsDBNull(dr("ENV_VALUE")), String.Empty, CStr(dr("ENV_VALUE")))
            Next
        End Sub

#End Region

    End Class

End Namespace
