' Holds the constructor and the per-instance state of a form built on MEN000F020: control-name
' tables, record holders, and display and update flags. The constructor builds the designer
' controls and then stores the execution mode, patient number and hospital-history number it was
' given. The name tables are plain string arrays whose entries at the same index belong together,
' so a row of labels is reached by one index across several arrays. Most record properties pass
' values straight through to backing fields. The two list properties instead rebuild a SortedList
' on each set and, on each get, hand back a fresh ArrayList of its values, or Nothing when it is
' empty.
Imports System.Data.SqlClient
Imports XMS
Imports XSP
Imports XCM

Partial Public Class MEN020F010
	Inherits MEN000F020

#Region "   Constructors"
	''' <summary>
	''' The three arguments are stored only after InitializeComponent has run, so they are set on a
	''' form whose designer controls already exist.
	''' </summary>
	Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		ExeMode = pExeMode
		PatientNo = pPatientNo
		HspHistoryNo = pHspHistoryNo
	End Sub
#End Region

#Region "   Fields"

    ''' <summary>
    ''' C_CTL_TITLE, C_CTL_COMBO and C_CTL_NAME each hold six control names and are read in parallel
    ''' by index. Index 0 gives lbl107, cmb108 and lbl109, and each later index steps the three
    ''' numbers by 3. Adding a row means adding an entry at the same position in all three arrays.
    ''' </summary>
    Public ReadOnly C_CTL_TITLE() As String = _
                        {"lbl107MEN020F010", "lbl110MEN020F010", "lbl113MEN020F010", _
            "lbl116MEN020F010", "lbl119MEN020F010", "lbl122MEN020F010"}
    Public ReadOnly C_CTL_COMBO() As String = _
                        {"cmb108MEN020F010", "cmb111MEN020F010", "cmb114MEN020F010", _
            "cmb117MEN020F010", "cmb120MEN020F010", "cmb123MEN020F010"}
	Public ReadOnly C_CTL_NAME() As String = _
					{"lbl109MEN020F010", "lbl112MEN020F010", "lbl115MEN020F010", _
						"lbl118MEN020F010", "lbl121MEN020F010", "lbl124MEN020F010"}

    ''' <summary>
    ''' The four disease-code labels pair by index with the four disease-name labels in
    ''' C_CTL_DISEASE. For example, index 0 pairs lbl143 with lbl144 and index 1 pairs lbl146 with
    ''' lbl147.
    ''' </summary>
    Public ReadOnly C_CTL_DISEASE_CD() As String = _
                        {"lbl143MEN020F010", "lbl146MEN020F010", _
                            "lbl149MEN020F010", "lbl152MEN020F010"}
    Public ReadOnly C_CTL_DISEASE() As String = _
                        {"lbl144MEN020F010", "lbl147MEN020F010", _
                            "lbl150MEN020F010", "lbl153MEN020F010"}
    ''' <summary>
    ''' The after-disease pair of arrays follows the same index pairing as the disease pair above,
    ''' starting at lbl156 and lbl157. They also hold four entries each.
    ''' </summary>
    Public ReadOnly C_CTL_AFTER_DISEASE_CD() As String = _
                        {"lbl156MEN020F010", "lbl159MEN020F010", _
                            "lbl162MEN020F010", "lbl165MEN020F010"}
    Public ReadOnly C_CTL_AFTER_DISEASE() As String = _
                        {"lbl157MEN020F010", "lbl160MEN020F010", _
                            "lbl163MEN020F010", "lbl166MEN020F010"}

    ''' <summary>
    ''' This is a jagged table of five rows, each holding seven label names. Row r starts at label
    ''' number 176 + 8 * r, so the rows begin at 176, 184, 192, 200 and 208. One number is skipped
    ''' between rows, such as 183 and 191.
    ''' </summary>
    Public ReadOnly C_CTL_OPE()() As String = _
            {New String() {"lbl176MEN020F010", "lbl177MEN020F010", "lbl178MEN020F010", "lbl179MEN020F010", "lbl180MEN020F010", "lbl181MEN020F010", "lbl182MEN020F010"}, _
                New String() {"lbl184MEN020F010", "lbl185MEN020F010", "lbl186MEN020F010", "lbl187MEN020F010", "lbl188MEN020F010", "lbl189MEN020F010", "lbl190MEN020F010"}, _
                New String() {"lbl192MEN020F010", "lbl193MEN020F010", "lbl194MEN020F010", "lbl195MEN020F010", "lbl196MEN020F010", "lbl197MEN020F010", "lbl198MEN020F010"}, _
                New String() {"lbl200MEN020F010", "lbl201MEN020F010", "lbl202MEN020F010", "lbl203MEN020F010", "lbl204MEN020F010", "lbl205MEN020F010", "lbl206MEN020F010"}, _
                New String() {"lbl208MEN020F010", "lbl209MEN020F010", "lbl210MEN020F010", "lbl211MEN020F010", "lbl212MEN020F010", "lbl213MEN020F010", "lbl214MEN020F010"}}

    ''' <summary>
    ''' This table holds 100 two-name rows. The numbering runs in steps of 2 but skips 288 and 361.
    ''' A label name therefore cannot be computed from the row index across the whole table. For
    ''' example, row 35 is lbl286/lbl287 and row 36 is lbl289/lbl290, so callers must index the
    ''' array rather than build names.
    ''' </summary>
    Public ReadOnly C_CTL_ASST()() As String = _
           {New String() {"lbl216MEN020F010", "lbl217MEN020F010"}, _
           New String() {"lbl218MEN020F010", "lbl219MEN020F010"}, _
           New String() {"lbl220MEN020F010", "lbl221MEN020F010"}, _
           New String() {"lbl222MEN020F010", "lbl223MEN020F010"}, _
           New String() {"lbl224MEN020F010", "lbl225MEN020F010"}, _
           New String() {"lbl226MEN020F010", "lbl227MEN020F010"}, _
           New String() {"lbl228MEN020F010", "lbl229MEN020F010"}, _
           New String() {"lbl230MEN020F010", "lbl231MEN020F010"}, _
           New String() {"lbl232MEN020F010", "lbl233MEN020F010"}, _
           New String() {"lbl234MEN020F010", "lbl235MEN020F010"}, _
           New String() {"lbl236MEN020F010", "lbl237MEN020F010"}, _
           New String() {"lbl238MEN020F010", "lbl239MEN020F010"}, _
           New String() {"lbl240MEN020F010", "lbl241MEN020F010"}, _
           New String() {"lbl242MEN020F010", "lbl243MEN020F010"}, _
           New String() {"lbl244MEN020F010", "lbl245MEN020F010"}, _
           New String() {"lbl246MEN020F010", "lbl247MEN020F010"}, _
           New String() {"lbl248MEN020F010", "lbl249MEN020F010"}, _
           New String() {"lbl250MEN020F010", "lbl251MEN020F010"}, _
           New String() {"lbl252MEN020F010", "lbl253MEN020F010"}, _
           New String() {"lbl254MEN020F010", "lbl255MEN020F010"}, _
           New String() {"lbl256MEN020F010", "lbl257MEN020F010"}, _
           New String() {"lbl258MEN020F010", "lbl259MEN020F010"}, _
           New String() {"lbl260MEN020F010", "lbl261MEN020F010"}, _
           New String() {"lbl262MEN020F010", "lbl263MEN020F010"}, _
           New String() {"lbl264MEN020F010", "lbl265MEN020F010"}, _
           New String() {"lbl266MEN020F010", "lbl267MEN020F010"}, _
           New String() {"lbl268MEN020F010", "lbl269MEN020F010"}, _
           New String() {"lbl270MEN020F010", "lbl271MEN020F010"}, _
           New String() {"lbl272MEN020F010", "lbl273MEN020F010"}, _
           New String() {"lbl274MEN020F010", "lbl275MEN020F010"}, _
           New String() {"lbl276MEN020F010", "lbl277MEN020F010"}, _
           New String() {"lbl278MEN020F010", "lbl279MEN020F010"}, _
           New String() {"lbl280MEN020F010", "lbl281MEN020F010"}, _
           New String() {"lbl282MEN020F010", "lbl283MEN020F010"}, _
           New String() {"lbl284MEN020F010", "lbl285MEN020F010"}, _
           New String() {"lbl286MEN020F010", "lbl287MEN020F010"}, _
           New String() {"lbl289MEN020F010", "lbl290MEN020F010"}, _
           New String() {"lbl291MEN020F010", "lbl292MEN020F010"}, _
           New String() {"lbl293MEN020F010", "lbl294MEN020F010"}, _
           New String() {"lbl295MEN020F010", "lbl296MEN020F010"}, _
           New String() {"lbl297MEN020F010", "lbl298MEN020F010"}, _
           New String() {"lbl299MEN020F010", "lbl300MEN020F010"}, _
           New String() {"lbl301MEN020F010", "lbl302MEN020F010"}, _
           New String() {"lbl303MEN020F010", "lbl304MEN020F010"}, _
           New String() {"lbl305MEN020F010", "lbl306MEN020F010"}, _
           New String() {"lbl307MEN020F010", "lbl308MEN020F010"}, _
           New String() {"lbl309MEN020F010", "lbl310MEN020F010"}, _
           New String() {"lbl311MEN020F010", "lbl312MEN020F010"}, _
           New String() {"lbl313MEN020F010", "lbl314MEN020F010"}, _
           New String() {"lbl315MEN020F010", "lbl316MEN020F010"}, _
           New String() {"lbl317MEN020F010", "lbl318MEN020F010"}, _
           New String() {"lbl319MEN020F010", "lbl320MEN020F010"}, _
           New String() {"lbl321MEN020F010", "lbl322MEN020F010"}, _
           New String() {"lbl323MEN020F010", "lbl324MEN020F010"}, _
           New String() {"lbl325MEN020F010", "lbl326MEN020F010"}, _
           New String() {"lbl327MEN020F010", "lbl328MEN020F010"}, _
           New String() {"lbl329MEN020F010", "lbl330MEN020F010"}, _
           New String() {"lbl331MEN020F010", "lbl332MEN020F010"}, _
           New String() {"lbl333MEN020F010", "lbl334MEN020F010"}, _
           New String() {"lbl335MEN020F010", "lbl336MEN020F010"}, _
           New String() {"lbl337MEN020F010", "lbl338MEN020F010"}, _
           New String() {"lbl339MEN020F010", "lbl340MEN020F010"}, _
           New String() {"lbl341MEN020F010", "lbl342MEN020F010"}, _
           New String() {"lbl343MEN020F010", "lbl344MEN020F010"}, _
           New String() {"lbl345MEN020F010", "lbl346MEN020F010"}, _
           New String() {"lbl347MEN020F010", "lbl348MEN020F010"}, _
           New String() {"lbl349MEN020F010", "lbl350MEN020F010"}, _
           New String() {"lbl351MEN020F010", "lbl352MEN020F010"}, _
           New String() {"lbl353MEN020F010", "lbl354MEN020F010"}, _
           New String() {"lbl355MEN020F010", "lbl356MEN020F010"}, _
           New String() {"lbl357MEN020F010", "lbl358MEN020F010"}, _
           New String() {"lbl359MEN020F010", "lbl360MEN020F010"}, _
           New String() {"lbl362MEN020F010", "lbl363MEN020F010"}, _
           New String() {"lbl364MEN020F010", "lbl365MEN020F010"}, _
           New String() {"lbl366MEN020F010", "lbl367MEN020F010"}, _
           New String() {"lbl368MEN020F010", "lbl369MEN020F010"}, _
           New String() {"lbl370MEN020F010", "lbl371MEN020F010"}, _
           New String() {"lbl372MEN020F010", "lbl373MEN020F010"}, _
           New String() {"lbl374MEN020F010", "lbl375MEN020F010"}, _
           New String() {"lbl376MEN020F010", "lbl377MEN020F010"}, _
           New String() {"lbl378MEN020F010", "lbl379MEN020F010"}, _
           New String() {"lbl380MEN020F010", "lbl381MEN020F010"}, _
           New String() {"lbl382MEN020F010", "lbl383MEN020F010"}, _
           New String() {"lbl384MEN020F010", "lbl385MEN020F010"}, _
           New String() {"lbl386MEN020F010", "lbl387MEN020F010"}, _
           New String() {"lbl388MEN020F010", "lbl389MEN020F010"}, _
           New String() {"lbl390MEN020F010", "lbl391MEN020F010"}, _
           New String() {"lbl392MEN020F010", "lbl393MEN020F010"}, _
           New String() {"lbl394MEN020F010", "lbl395MEN020F010"}, _
           New String() {"lbl396MEN020F010", "lbl397MEN020F010"}, _
           New String() {"lbl398MEN020F010", "lbl399MEN020F010"}, _
           New String() {"lbl400MEN020F010", "lbl401MEN020F010"}, _
           New String() {"lbl402MEN020F010", "lbl403MEN020F010"}, _
           New String() {"lbl404MEN020F010", "lbl405MEN020F010"}, _
           New String() {"lbl406MEN020F010", "lbl407MEN020F010"}, _
           New String() {"lbl408MEN020F010", "lbl409MEN020F010"}, _
           New String() {"lbl410MEN020F010", "lbl411MEN020F010"}, _
           New String() {"lbl412MEN020F010", "lbl413MEN020F010"}, _
           New String() {"lbl414MEN020F010", "lbl415MEN020F010"}, _
           New String() {"lbl416MEN020F010", "lbl417MEN020F010"}}

    ''' <summary>
    ''' The three display flags start False on every new instance of the form.
    ''' </summary>
    Private bDispDisease As Boolean = False
    Private bDispOpe As Boolean = False
    Private bDispAsst As Boolean = False

    ''' <summary>
    ''' HspRecOld and HspRecPrevious store and return the same object reference with no copying or
    ''' checks. Which record is which depends on the code that assigns them.
    ''' </summary>
    Private Property HspRecOld() As datMTI_HSP_PLUS_OneRec
        Get
            Return _HspRec_Old
        End Get
        Set(ByVal Value As datMTI_HSP_PLUS_OneRec)
            _HspRec_Old = Value
        End Set
    End Property

    Private Property HspRecPrevious() As datMTI_HSP_PLUS_OneRec
        Get
            Return _HspRec_Previous
        End Get
        Set(ByVal Value As datMTI_HSP_PLUS_OneRec)
            _HspRec_Previous = Value
        End Set
    End Property

    ''' <summary>
    ''' The three CH record properties are plain pass-throughs to their backing fields, like the HSP
    ''' pair above.
    ''' </summary>
    Private Property ChRecHsp() As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_Hsp
        End Get
        Set(ByVal Value As datMTI_CH_PLUS_OneRec)
            _ChRec_Hsp = Value
        End Set
    End Property

    Private Property ChRecOutHsp() As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_OutHsp
        End Get
        Set(ByVal Value As datMTI_CH_PLUS_OneRec)
            _ChRec_OutHsp = Value
        End Set
    End Property

    Private Property ChRecMainDpm() As datMTI_CH_PLUS_OneRec
        Get
            Return Me._ChRec_MainDpm
        End Get
        Set(ByVal Value As datMTI_CH_PLUS_OneRec)
            _ChRec_MainDpm = Value
        End Set
    End Property

    ''' <summary>
    ''' MedCostRec and MedCostRecOld are plain pass-throughs. Neither setter copies the record, so
    ''' both can refer to the same object if they are assigned the same one.
    ''' </summary>
    Private Property MedCostRec() As datMTI_MED_COST_OneRec
        Get
            Return _med_cost
        End Get
        Set(ByVal Value As datMTI_MED_COST_OneRec)
            _med_cost = Value
        End Set
    End Property

    Private Property MedCostRecOld() As datMTI_MED_COST_OneRec
        Get
            Return _med_cost_old
        End Get
        Set(ByVal Value As datMTI_MED_COST_OneRec)
            _med_cost_old = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns Nothing both when the list was never set and when it holds no valid
    ''' items, so callers cannot tell the two apart. Otherwise it returns a new ArrayList of the
    ''' values in key order. Changing that ArrayList does not change the stored list, but the items
    ''' in it are the same objects.
    ''' </summary>
    Private Property MedCostDetails() As System.Collections.ArrayList
        Get
            If (_sl_med_cost_details Is Nothing) OrElse (_sl_med_cost_details.Count = 0) Then
                Return Nothing
            Else
                Return New System.Collections.ArrayList(_sl_med_cost_details.Values)
            End If
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            Dim key As datMTI_MED_COST_DETAILS_KeyRec
            Try
                If Value Is Nothing Then
                    _sl_med_cost_details = Nothing
                Else
                    ' The setter always replaces the whole list, never merging with earlier
                    ' contents. Setting Nothing clears it.
                    _sl_med_cost_details = New System.Collections.SortedList()
                    For Each item As datMTI_MED_COST_DETAILS_PLUS_OneRec In Value
                        ' Select Case False runs the first Case whose expression is False. An item
                        ' is therefore skipped silently if its patient number is empty, its date
                        ' is DateTime.MinValue, or its serial number is not positive. For example,
                        ' an item with SERIAL_NO = 0 matches the third Case and is never added.
                        ' Only an item that passes all three tests reaches Case Else.
                        Select Case False
                            Case Not String.IsNullOrEmpty(item.PATIENT_NO)
                            Case Not item.MED_COST_DATE.Equals(DateTime.MinValue)
                            Case item.SERIAL_NO > 0
                            Case Else
                                key = New datMTI_MED_COST_DETAILS_KeyRec()
                                key.PATIENT_NO = item.PATIENT_NO
                                key.MED_COST_DATE = item.MED_COST_DATE
                                key.SERIAL_NO = item.SERIAL_NO
                                ' The key is made from patient number, date and serial number, and
                                ' SortedList orders entries by comparing these keys with its
                                ' default comparer. Add throws on a key that is already present,
                                ' so two valid items sharing all three values make the setter
                                ' fail.
                                _sl_med_cost_details.Add(key, item)
                        End Select
                    Next item
                End If
            Catch ex As Exception
                ' Throw without an argument rethrows the same exception with its original stack
                ' trace. The Finally block still runs first.
                Throw
            Finally
                key = Nothing
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Unlike MedCostDetails, this property stores and returns the given ArrayList as is. It
    ''' applies no filtering and does not turn an empty list into Nothing.
    ''' </summary>
    Private Property MedCostDetailsOld() As System.Collections.ArrayList
        Get
            Return _med_cost_details_old
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            _med_cost_details_old = Value
        End Set
    End Property

    ''' <summary>
    ''' The single-item lookup returns Nothing, rather than throwing, when the master list is unset
    ''' or has no entry for the key.
    ''' </summary>
    Private ReadOnly Property Asst2ItemMst(ByVal key As String) As datMTM_ASST2_ITM
        Get
            Return If(_sl_Asst2ItemMst IsNot Nothing AndAlso _sl_Asst2ItemMst.ContainsKey(key), _
            CType(_sl_Asst2ItemMst(key), datMTM_ASST2_ITM), Nothing)
        End Get
    End Property

    ''' <summary>
    ''' The list form follows the same get rule as MedCostDetails: Nothing when the list is unset or
    ''' empty, otherwise a new ArrayList ordered by SPT_FIELD_NM.
    ''' </summary>
    Private Property Asst2ItemMst() As System.Collections.ArrayList
        Get
            Dim ary As System.Collections.ArrayList = If(_sl_Asst2ItemMst Is Nothing OrElse _
            _sl_Asst2ItemMst.Count = 0, Nothing, New System.Collections.ArrayList(_sl_Asst2ItemMst.Values))
            Return ary
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            If Value Is Nothing Then
                _sl_Asst2ItemMst = Nothing
            Else
                _sl_Asst2ItemMst = New System.Collections.SortedList()
                For Each item As datMTM_ASST2_ITM In Value
                    ' On a duplicate SPT_FIELD_NM the first item is kept and later ones are
                    ' ignored, whereas the MedCostDetails setter throws on a duplicate. For
                    ' example, given two items with the same field name, only the earlier one in
                    ' the input list can be returned by the lookup.
                    If (_sl_Asst2ItemMst.ContainsKey(item.SPT_FIELD_NM)) = False Then
                        _sl_Asst2ItemMst.Add(item.SPT_FIELD_NM, item)
                    End If
                Next item
            End If
        End Set
    End Property

    ''' <summary>
    ''' intMedCostInput starts at 0 on each new instance of the form.
    ''' </summary>
    Private intMedCostInput As Integer = 0

    ''' <summary>
    ''' The update flags all start False. flgUpd stands apart from the three record-specific flags,
    ''' whose names match the HSP record, the med-cost record and the med-cost details held above.
    ''' </summary>
    Private flgUpd As Boolean = False
    Private flgUpdHspRec As Boolean = False
    Private flgUpdMedCostRec As Boolean = False
    Private flgUpdMedCostDetails As Boolean = False
#End Region

End Class
