Partial Public Class MEN090F010
    Inherits MEN000F040

#Region "コントロールイベント"

#Region "アイテムプロパティ"
    ''' <summary>
    ''' アイテムプロパティ
    ''' </summary>
    Default Public Overloads Property Item(ByVal ITEM_CD As String) As String
        Get
            ' Item codes are three-digit strings and must match exactly, leading zeros included:
            ' "1" or "01" falls through to Case Else. The codes are not grouped by field type from
            ' start to end. "001"-"012" are text, "013"-"024" numbers, "025"-"036" dates and
            ' "037"-"048" choices. After that, "049"-"066" continue with TEXT13-TEXT30,
            ' "067"-"084" with NUMBER13-NUMBER30 and "085"-"108" with COMBO13-COMBO36. _asst2 must
            ' be set before either accessor runs.
            Select Case ITEM_CD
                ' Each Case returns straight from _asst2 with no conversion and no side effect.
                ' Reading an item never changes the stored record, so the getter can be called any
                ' number of times in any order. Only the Set accessor below writes to _asst2.
                Case "001"
                    ' A text item is returned as the field holds it, which may be Nothing as well
                    ' as a string. A caller that concatenates or measures the result must allow
                    ' for Nothing here. Number and date items never return Nothing, because they
                    ' substitute String.Empty.
                    Return _asst2.TEXT1
                Case "002"
                    ' For "002" the Set accessor writes the same field, TEXT2. A string written
                    ' through the indexer under this code is therefore read back character by
                    ' character, surrounding spaces included, because neither accessor trims or
                    ' converts text.
                    Return _asst2.TEXT2
                Case "003"
                    Return _asst2.TEXT3
                Case "004"
                    Return _asst2.TEXT4
                Case "005"
                    Return _asst2.TEXT5
                Case "006"
                    Return _asst2.TEXT6
                Case "007"
                    Return _asst2.TEXT7
                Case "008"
                    Return _asst2.TEXT8
                Case "009"
                    Return _asst2.TEXT9
                Case "010"
                    Return _asst2.TEXT10
                Case "011"
                    Return _asst2.TEXT11
                Case "012"
                    ' "012" closes the first text block, and the next code switches to number
                    ' fields. Up to "048" the type changes every twelve codes. After that the
                    ' blocks are eighteen, eighteen and twenty-four codes long, so the type of an
                    ' item cannot be found by dividing its code by twelve.
                    Return _asst2.TEXT12
                Case "013"
                    ' A number that has not been set comes back as String.Empty, so callers see
                    ' blank and unset alike for number and date items. A set value comes back as
                    ' its ToString text, which the setter must be able to parse again through
                    ' IsNumeric for the value to survive a round trip. The number field index here
                    ' is the item code minus 12: "013" gives NUMBER1 and "024" gives NUMBER12.
                    If _asst2.NUMBER1 IsNot Nothing Then
                        ' ToString is called with no format, so the stored value decides the text.
                        ' A number written as "5.00" is stored by CDbl as 5 and read back as "5",
                        ' so trailing zeros do not survive. The decimal separator follows the
                        ' current culture on the way in and on the way out.
                        Return _asst2.NUMBER1.ToString
                    Else
                        Return String.Empty
                    End If
                Case "014"
                    If _asst2.NUMBER2 IsNot Nothing Then
                        ' The only test is IsNot Nothing, so zero counts as a set value. Writing
                        ' "0" stores 0 and reads back "0", not String.Empty. An empty result for a
                        ' number item comes only from the setter's non-numeric branch, or from a
                        ' field that was never assigned.
                        Return _asst2.NUMBER2.ToString
                    Else
                        Return String.Empty
                    End If
                Case "015"
                    If _asst2.NUMBER3 IsNot Nothing Then
                        ' Neither accessor checks the sign or range of a number. A negative entry
                        ' such as "-3" passes IsNumeric, is stored as -3 and reads back as "-3".
                        Return _asst2.NUMBER3.ToString
                    Else
                        Return String.Empty
                    End If
                Case "016"
                    If _asst2.NUMBER4 IsNot Nothing Then
                        ' Every number Case names its field twice, once in the IsNot Nothing test
                        ' and once in the ToString call. When a block is copied for a new item,
                        ' both names and the matching setter Case must point to the same field, or
                        ' the test and the returned value come from different fields.
                        Return _asst2.NUMBER4.ToString
                    Else
                        Return String.Empty
                    End If
                Case "017"
                    If _asst2.NUMBER5 IsNot Nothing Then
                        Return _asst2.NUMBER5.ToString
                    Else
                        Return String.Empty
                    End If
                Case "018"
                    If _asst2.NUMBER6 IsNot Nothing Then
                        Return _asst2.NUMBER6.ToString
                    Else
                        Return String.Empty
                    End If
                Case "019"
                    If _asst2.NUMBER7 IsNot Nothing Then
                        Return _asst2.NUMBER7.ToString
                    Else
                        Return String.Empty
                    End If
                Case "020"
                    If _asst2.NUMBER8 IsNot Nothing Then
                        Return _asst2.NUMBER8.ToString
                    Else
                        Return String.Empty
                    End If
                Case "021"
                    If _asst2.NUMBER9 IsNot Nothing Then
                        Return _asst2.NUMBER9.ToString
                    Else
                        Return String.Empty
                    End If
                Case "022"
                    If _asst2.NUMBER10 IsNot Nothing Then
                        Return _asst2.NUMBER10.ToString
                    Else
                        Return String.Empty
                    End If
                Case "023"
                    If _asst2.NUMBER11 IsNot Nothing Then
                        Return _asst2.NUMBER11.ToString
                    Else
                        Return String.Empty
                    End If
                Case "024"
                    If _asst2.NUMBER12 IsNot Nothing Then
                        ' "024" is the last number item of the first block, and dates start at the
                        ' next code. The second number block starts at "067", after the first
                        ' choice block and the second text block.
                        Return _asst2.NUMBER12.ToString
                    Else
                        Return String.Empty
                    End If
                Case "025"
                    ' As with numbers, an unset date yields String.Empty. Any text written back
                    ' for a date item must pass IsDate, or the stored date is cleared. The date
                    ' field index is the item code minus 24: "025" gives DATE1 and "036" gives
                    ' DATE12.
                    If _asst2.DATE1 IsNot Nothing Then
                        ' The text comes from the stored value's default ToString. For a Date this
                        ' includes the time part in the current culture's general format. A value
                        ' written as a bare date therefore reads back with a midnight time
                        ' attached, and IsDate in the setter still accepts that longer text.
                        Return _asst2.DATE1.ToString
                    Else
                        Return String.Empty
                    End If
                Case "026"
                    If _asst2.DATE2 IsNot Nothing Then
                        ' Because getter and setter both use the current culture, date text read
                        ' here and written back unchanged passes IsDate and CDate and keeps the
                        ' same value, including any time of day it held. Text carried between
                        ' cultures may parse differently or be rejected and cleared.
                        Return _asst2.DATE2.ToString
                    Else
                        Return String.Empty
                    End If
                Case "027"
                    If _asst2.DATE3 IsNot Nothing Then
                        Return _asst2.DATE3.ToString
                    Else
                        Return String.Empty
                    End If
                Case "028"
                    If _asst2.DATE4 IsNot Nothing Then
                        Return _asst2.DATE4.ToString
                    Else
                        Return String.Empty
                    End If
                Case "029"
                    If _asst2.DATE5 IsNot Nothing Then
                        Return _asst2.DATE5.ToString
                    Else
                        Return String.Empty
                    End If
                Case "030"
                    If _asst2.DATE6 IsNot Nothing Then
                        Return _asst2.DATE6.ToString
                    Else
                        Return String.Empty
                    End If
                Case "031"
                    If _asst2.DATE7 IsNot Nothing Then
                        Return _asst2.DATE7.ToString
                    Else
                        Return String.Empty
                    End If
                Case "032"
                    If _asst2.DATE8 IsNot Nothing Then
                        Return _asst2.DATE8.ToString
                    Else
                        Return String.Empty
                    End If
                Case "033"
                    If _asst2.DATE9 IsNot Nothing Then
                        Return _asst2.DATE9.ToString
                    Else
                        Return String.Empty
                    End If
                Case "034"
                    If _asst2.DATE10 IsNot Nothing Then
                        Return _asst2.DATE10.ToString
                    Else
                        Return String.Empty
                    End If
                Case "035"
                    If _asst2.DATE11 IsNot Nothing Then
                        Return _asst2.DATE11.ToString
                    Else
                        Return String.Empty
                    End If
                Case "036"
                    If _asst2.DATE12 IsNot Nothing Then
                        Return _asst2.DATE12.ToString
                    Else
                        ' "036" reads DATE12, the last date field. There is no second date block,
                        ' so date items stop at twelve. Text and number items run to thirty and
                        ' choice items to thirty-six.
                        Return String.Empty
                    End If
                Case "037"
                    ' Choice items, like text items, return the stored field unchanged with no
                    ' String.Empty substitution, so an unset field comes back as it is. The choice
                    ' field index is the item code minus 36 in this block: "037" gives COMBO1 and
                    ' "048" gives COMBO12.
                    Return _asst2.COMBO1
                ' A choice item returns whatever the setter stored, including a value no list
                ' offers, because neither accessor compares it with a set of allowed entries. Any
                ' such check happens outside these accessors.
                Case "038"
                    Return _asst2.COMBO2
                Case "039"
                    Return _asst2.COMBO3
                Case "040"
                    Return _asst2.COMBO4
                Case "041"
                    Return _asst2.COMBO5
                Case "042"
                    Return _asst2.COMBO6
                Case "043"
                    Return _asst2.COMBO7
                Case "044"
                    Return _asst2.COMBO8
                Case "045"
                    Return _asst2.COMBO9
                Case "046"
                    Return _asst2.COMBO10
                Case "047"
                    Return _asst2.COMBO11
                Case "048"
                    ' "048" reads COMBO12, the last choice of the first block. The next code goes
                    ' back to text fields rather than continuing with choices.
                    Return _asst2.COMBO12
                Case "049"
                    ' Item "049" resumes the text fields at TEXT13, after the first twelve choice
                    ' items. The field index in this block is the item code minus 36: "049" gives
                    ' TEXT13 and "060" gives TEXT24.
                    Return _asst2.TEXT13
                ' The second text block holds eighteen items, "049" to "066", reading TEXT13 to
                ' TEXT30. The same offset of 36 holds for every code in it: "050" reads TEXT14.
                Case "050"
                    Return _asst2.TEXT14
                Case "051"
                    Return _asst2.TEXT15
                Case "052"
                    Return _asst2.TEXT16
                Case "053"
                    Return _asst2.TEXT17
                Case "054"
                    Return _asst2.TEXT18
                Case "055"
                    Return _asst2.TEXT19
                Case "056"
                    Return _asst2.TEXT20
                Case "057"
                    Return _asst2.TEXT21
                Case "058"
                    Return _asst2.TEXT22
                Case "059"
                    Return _asst2.TEXT23
                Case "060"
                    Return _asst2.TEXT24
                Case "061"
                    Return _asst2.TEXT25
                Case "062"
                    Return _asst2.TEXT26
                Case "063"
                    Return _asst2.TEXT27
                Case "064"
                    Return _asst2.TEXT28
                Case "065"
                    Return _asst2.TEXT29
                Case "066"
                    ' "066" reads TEXT30, the highest text field. Text items number thirty in all,
                    ' split between "001"-"012" and "049"-"066".
                    Return _asst2.TEXT30
                Case "067"
                    ' Item "067" resumes the number fields at NUMBER13. The field index in this
                    ' block is the item code minus 54: "067" gives NUMBER13 and "084" gives
                    ' NUMBER30.
                    If _asst2.NUMBER13 IsNot Nothing Then
                        ' The second number block follows the same rule as the first. Nothing
                        ' gives String.Empty, and any stored value, zero included, gives its
                        ' default ToString text.
                        Return _asst2.NUMBER13.ToString
                    Else
                        Return String.Empty
                    End If
                Case "068"
                    If _asst2.NUMBER14 IsNot Nothing Then
                        Return _asst2.NUMBER14.ToString
                    Else
                        Return String.Empty
                    End If
                Case "069"
                    If _asst2.NUMBER15 IsNot Nothing Then
                        Return _asst2.NUMBER15.ToString
                    Else
                        Return String.Empty
                    End If
                Case "070"
                    If _asst2.NUMBER16 IsNot Nothing Then
                        Return _asst2.NUMBER16.ToString
                    Else
                        Return String.Empty
                    End If
                Case "071"
                    If _asst2.NUMBER17 IsNot Nothing Then
                        Return _asst2.NUMBER17.ToString
                    Else
                        Return String.Empty
                    End If
                Case "072"
                    If _asst2.NUMBER18 IsNot Nothing Then
                        Return _asst2.NUMBER18.ToString
                    Else
                        Return String.Empty
                    End If
                Case "073"
                    If _asst2.NUMBER19 IsNot Nothing Then
                        Return _asst2.NUMBER19.ToString
                    Else
                        Return String.Empty
                    End If
                Case "074"
                    If _asst2.NUMBER20 IsNot Nothing Then
                        Return _asst2.NUMBER20.ToString
                    Else
                        Return String.Empty
                    End If
                Case "075"
                    If _asst2.NUMBER21 IsNot Nothing Then
                        Return _asst2.NUMBER21.ToString
                    Else
                        Return String.Empty
                    End If
                ' For "076" the offset of 54 gives NUMBER22. The Set accessor pairs the same code
                ' with the same field, so a value written here reads back from here.
                Case "076"
                    If _asst2.NUMBER22 IsNot Nothing Then
                        Return _asst2.NUMBER22.ToString
                    Else
                        Return String.Empty
                    End If
                Case "077"
                    If _asst2.NUMBER23 IsNot Nothing Then
                        Return _asst2.NUMBER23.ToString
                    Else
                        Return String.Empty
                    End If
                Case "078"
                    If _asst2.NUMBER24 IsNot Nothing Then
                        Return _asst2.NUMBER24.ToString
                    Else
                        Return String.Empty
                    End If
                Case "079"
                    If _asst2.NUMBER25 IsNot Nothing Then
                        Return _asst2.NUMBER25.ToString
                    Else
                        Return String.Empty
                    End If
                Case "080"
                    If _asst2.NUMBER26 IsNot Nothing Then
                        Return _asst2.NUMBER26.ToString
                    Else
                        Return String.Empty
                    End If
                Case "081"
                    If _asst2.NUMBER27 IsNot Nothing Then
                        Return _asst2.NUMBER27.ToString
                    Else
                        Return String.Empty
                    End If
                Case "082"
                    If _asst2.NUMBER28 IsNot Nothing Then
                        Return _asst2.NUMBER28.ToString
                    Else
                        Return String.Empty
                    End If
                Case "083"
                    If _asst2.NUMBER29 IsNot Nothing Then
                        Return _asst2.NUMBER29.ToString
                    Else
                        Return String.Empty
                    End If
                Case "084"
                    If _asst2.NUMBER30 IsNot Nothing Then
                        ' "084" reads NUMBER30, the highest number field. Number items number
                        ' thirty in all: "013"-"024" and "067"-"084".
                        Return _asst2.NUMBER30.ToString
                    Else
                        Return String.Empty
                    End If
                Case "085"
                    ' Item "085" resumes the choice fields at COMBO13. The field index in this
                    ' block is the item code minus 72: "085" gives COMBO13 and "108" gives
                    ' COMBO36.
                    Return _asst2.COMBO13
                ' The second choice block holds twenty-four items, "085" to "108", reading COMBO13
                ' to COMBO36 with a constant offset of 72: "086" reads COMBO14.
                Case "086"
                    Return _asst2.COMBO14
                Case "087"
                    Return _asst2.COMBO15
                Case "088"
                    Return _asst2.COMBO16
                Case "089"
                    Return _asst2.COMBO17
                Case "090"
                    Return _asst2.COMBO18
                Case "091"
                    Return _asst2.COMBO19
                Case "092"
                    Return _asst2.COMBO20
                Case "093"
                    Return _asst2.COMBO21
                Case "094"
                    Return _asst2.COMBO22
                Case "095"
                    Return _asst2.COMBO23
                Case "096"
                    Return _asst2.COMBO24
                Case "097"
                    Return _asst2.COMBO25
                Case "098"
                    Return _asst2.COMBO26
                Case "099"
                    Return _asst2.COMBO27
                ' Codes keep three characters past ninety-nine. An index of 100 formatted as "000"
                ' gives "100" and lands here, while 7 gives "007". A caller building codes by
                ' plain number-to-string conversion reaches Case Else for every code below 100.
                Case "100"
                    Return _asst2.COMBO28
                Case "101"
                    Return _asst2.COMBO29
                Case "102"
                    Return _asst2.COMBO30
                Case "103"
                    Return _asst2.COMBO31
                Case "104"
                    Return _asst2.COMBO32
                Case "105"
                    Return _asst2.COMBO33
                Case "106"
                    Return _asst2.COMBO34
                Case "107"
                    Return _asst2.COMBO35
                Case "108"
                    ' "108" reads COMBO36, the highest code either accessor recognises. Choice
                    ' items number thirty-six, the largest group.
                    Return _asst2.COMBO36
                ' Any code outside "001"-"108", including Nothing, yields String.Empty rather than
                ' an error.
                Case Else
                    ' For the caller, an unknown code, an unset number or date, and a text or
                    ' choice field holding an empty string all look the same here. Only a text or
                    ' choice field holding Nothing can be told apart.
                    Return String.Empty
            End Select
        End Get
        Set(ByVal value As String)
            ' This Select has no Case Else, so an unknown item code is ignored without error and
            ' nothing is written, while the getter returns String.Empty for the same code. Every
            ' code added to one Select must be added to the other with the same field, or the
            ' value written will not be the value read back.
            Select Case ITEM_CD
                ' Each write goes straight into one _asst2 field. This accessor raises no event
                ' and sets no change flag, so any tracking or saving of edits depends on code
                ' outside it. Every Case assigns exactly one field and leaves the others
                ' unchanged.
                Case "001"
                    ' Text items store the value as given, including Nothing or an empty string,
                    ' with no length or content check here.
                    _asst2.TEXT1 = value
                Case "002"
                    _asst2.TEXT2 = value
                Case "003"
                    _asst2.TEXT3 = value
                Case "004"
                    _asst2.TEXT4 = value
                Case "005"
                    _asst2.TEXT5 = value
                Case "006"
                    _asst2.TEXT6 = value
                Case "007"
                    _asst2.TEXT7 = value
                Case "008"
                    _asst2.TEXT8 = value
                Case "009"
                    _asst2.TEXT9 = value
                Case "010"
                    _asst2.TEXT10 = value
                Case "011"
                    _asst2.TEXT11 = value
                Case "012"
                    ' "012" writes TEXT12, the last text field of the first block. The next code
                    ' writes through IsNumeric and CDbl instead of storing the string.
                    _asst2.TEXT12 = value
                Case "013"
                    ' IsNumeric accepts text with a fractional part, and CDbl keeps the fraction,
                    ' so "2.5" stores 2.5 and "7.4" stores 7.4, as in the other number items.
                    If IsNumeric(value) Then
                        ' IsNumeric runs before CDbl, so CDbl only sees text it can convert.
                        ' Non-numeric entry takes the else branch instead of raising a cast error.
                        ' Both calls read the text with the current culture, so "1,5" is one and a
                        ' half only where the comma is the decimal separator.
                        _asst2.NUMBER1 = CDbl(value)
                    Else
                        ' Empty or non-numeric text, and Nothing, set the field to Nothing rather
                        ' than keeping the old value. The getter then returns String.Empty for
                        ' this item.
                        _asst2.NUMBER1 = Nothing
                    End If
                Case "014"
                    If IsNumeric(value) Then
                        _asst2.NUMBER2 = CDbl(value)
                    Else
                        ' Writing String.Empty or Nothing clears a number item: IsNumeric rejects
                        ' both, the field becomes Nothing, and the getter then returns
                        ' String.Empty. The same two values clear every date item.
                        _asst2.NUMBER2 = Nothing
                    End If
                Case "015"
                    If IsNumeric(value) Then
                        ' Group separators accepted by the current culture are dropped on the way
                        ' in. Where the comma groups digits, "1,234" passes IsNumeric, CDbl stores
                        ' 1234, and the getter returns "1234", not the text that was written.
                        _asst2.NUMBER3 = CDbl(value)
                    Else
                        _asst2.NUMBER3 = Nothing
                    End If
                Case "016"
                    If IsNumeric(value) Then
                        _asst2.NUMBER4 = CDbl(value)
                    Else
                        _asst2.NUMBER4 = Nothing
                    End If
                Case "017"
                    If IsNumeric(value) Then
                        _asst2.NUMBER5 = CDbl(value)
                    Else
                        _asst2.NUMBER5 = Nothing
                    End If
                Case "018"
                    If IsNumeric(value) Then
                        _asst2.NUMBER6 = CDbl(value)
                    Else
                        _asst2.NUMBER6 = Nothing
                    End If
                Case "019"
                    If IsNumeric(value) Then
                        ' From this item through "024" the text goes through CDbl, so fractions
                        ' are kept: "36.8" stays 36.8. Items "013" to "018" and "067" to "075"
                        ' also go through CDbl, so every number item stores the same value for
                        ' the same input.
                        _asst2.NUMBER7 = CDbl(value)
                    Else
                        _asst2.NUMBER7 = Nothing
                    End If
                Case "020"
                    If IsNumeric(value) Then
                        _asst2.NUMBER8 = CDbl(value)
                    Else
                        _asst2.NUMBER8 = Nothing
                    End If
                Case "021"
                    If IsNumeric(value) Then
                        _asst2.NUMBER9 = CDbl(value)
                    Else
                        _asst2.NUMBER9 = Nothing
                    End If
                Case "022"
                    If IsNumeric(value) Then
                        _asst2.NUMBER10 = CDbl(value)
                    Else
                        _asst2.NUMBER10 = Nothing
                    End If
                Case "023"
                    If IsNumeric(value) Then
                        _asst2.NUMBER11 = CDbl(value)
                    Else
                        _asst2.NUMBER11 = Nothing
                    End If
                Case "024"
                    If IsNumeric(value) Then
                        ' "024" writes NUMBER12, the last field of the first number block. The
                        ' next code, "025", switches to IsDate and CDate.
                        _asst2.NUMBER12 = CDbl(value)
                    Else
                        _asst2.NUMBER12 = Nothing
                    End If
                Case "025"
                    ' Text that IsDate rejects, including an empty string or Nothing, sets the
                    ' date to Nothing rather than raising an error. A previously stored date is
                    ' therefore replaced by an invalid entry, not kept.
                    If IsDate(value) Then
                        ' IsDate and CDate read the text with the same current-culture rules.
                        ' Checking first means CDate only runs on text it can convert, so an
                        ' invalid date ends in the else branch instead of an exception.
                        _asst2.DATE1 = CDate(value)
                    Else
                        _asst2.DATE1 = Nothing
                    End If
                Case "026"
                    If IsDate(value) Then
                        ' Text holding only a time of day passes IsDate. CDate then stores it with
                        ' its default date part, and the getter shows that date part alongside the
                        ' time, so the text read back differs from what was written.
                        _asst2.DATE2 = CDate(value)
                    Else
                        _asst2.DATE2 = Nothing
                    End If
                Case "027"
                    If IsDate(value) Then
                        _asst2.DATE3 = CDate(value)
                    Else
                        _asst2.DATE3 = Nothing
                    End If
                Case "028"
                    If IsDate(value) Then
                        _asst2.DATE4 = CDate(value)
                    Else
                        _asst2.DATE4 = Nothing
                    End If
                Case "029"
                    If IsDate(value) Then
                        _asst2.DATE5 = CDate(value)
                    Else
                        _asst2.DATE5 = Nothing
                    End If
                Case "030"
                    If IsDate(value) Then
                        _asst2.DATE6 = CDate(value)
                    Else
                        _asst2.DATE6 = Nothing
                    End If
                Case "031"
                    If IsDate(value) Then
                        _asst2.DATE7 = CDate(value)
                    Else
                        _asst2.DATE7 = Nothing
                    End If
                Case "032"
                    If IsDate(value) Then
                        _asst2.DATE8 = CDate(value)
                    Else
                        _asst2.DATE8 = Nothing
                    End If
                Case "033"
                    If IsDate(value) Then
                        _asst2.DATE9 = CDate(value)
                    Else
                        _asst2.DATE9 = Nothing
                    End If
                Case "034"
                    If IsDate(value) Then
                        _asst2.DATE10 = CDate(value)
                    Else
                        _asst2.DATE10 = Nothing
                    End If
                Case "035"
                    If IsDate(value) Then
                        _asst2.DATE11 = CDate(value)
                    Else
                        _asst2.DATE11 = Nothing
                    End If
                Case "036"
                    If IsDate(value) Then
                        _asst2.DATE12 = CDate(value)
                    Else
                        ' "036" writes DATE12, the last date field. The next code stores a choice
                        ' string unchanged.
                        _asst2.DATE12 = Nothing
                    End If
                Case "037"
                    ' Choice values are stored exactly as given, with no check against a list of
                    ' allowed choices here, and Nothing is stored as Nothing.
                    _asst2.COMBO1 = value
                Case "038"
                    _asst2.COMBO2 = value
                Case "039"
                    _asst2.COMBO3 = value
                Case "040"
                    _asst2.COMBO4 = value
                Case "041"
                    _asst2.COMBO5 = value
                Case "042"
                    _asst2.COMBO6 = value
                Case "043"
                    _asst2.COMBO7 = value
                Case "044"
                    _asst2.COMBO8 = value
                Case "045"
                    _asst2.COMBO9 = value
                Case "046"
                    _asst2.COMBO10 = value
                Case "047"
                    _asst2.COMBO11 = value
                Case "048"
                    ' "048" writes COMBO12, the end of the first choice block. The next code
                    ' returns to plain text fields, starting at TEXT13.
                    _asst2.COMBO12 = value
                Case "049"
                    ' Items in the second text block obey the same rules as the first: no
                    ' trimming, no length check, and Nothing stored as Nothing.
                    _asst2.TEXT13 = value
                Case "050"
                    _asst2.TEXT14 = value
                Case "051"
                    _asst2.TEXT15 = value
                Case "052"
                    _asst2.TEXT16 = value
                Case "053"
                    _asst2.TEXT17 = value
                Case "054"
                    _asst2.TEXT18 = value
                Case "055"
                    _asst2.TEXT19 = value
                Case "056"
                    _asst2.TEXT20 = value
                Case "057"
                    _asst2.TEXT21 = value
                Case "058"
                    _asst2.TEXT22 = value
                Case "059"
                    _asst2.TEXT23 = value
                Case "060"
                    _asst2.TEXT24 = value
                Case "061"
                    _asst2.TEXT25 = value
                Case "062"
                    _asst2.TEXT26 = value
                Case "063"
                    _asst2.TEXT27 = value
                Case "064"
                    _asst2.TEXT28 = value
                Case "065"
                    _asst2.TEXT29 = value
                Case "066"
                    ' "066" writes TEXT30, the last text field. The next code starts the second
                    ' number block with the same numeric check as the first.
                    _asst2.TEXT30 = value
                Case "067"
                    ' Items "067" to "075" go through CDbl like "013" to "018", so "98.6"
                    ' stores 98.6.
                    If IsNumeric(value) Then
                        ' As in the first block, a failed IsNumeric clears the field rather than
                        ' keeping the earlier number. A mistyped entry for any of these items
                        ' therefore removes the stored value.
                        _asst2.NUMBER13 = CDbl(value)
                    Else
                        _asst2.NUMBER13 = Nothing
                    End If
                Case "068"
                    If IsNumeric(value) Then
                        _asst2.NUMBER14 = CDbl(value)
                    Else
                        _asst2.NUMBER14 = Nothing
                    End If
                Case "069"
                    If IsNumeric(value) Then
                        _asst2.NUMBER15 = CDbl(value)
                    Else
                        _asst2.NUMBER15 = Nothing
                    End If
                Case "070"
                    If IsNumeric(value) Then
                        _asst2.NUMBER16 = CDbl(value)
                    Else
                        _asst2.NUMBER16 = Nothing
                    End If
                Case "071"
                    If IsNumeric(value) Then
                        _asst2.NUMBER17 = CDbl(value)
                    Else
                        _asst2.NUMBER17 = Nothing
                    End If
                Case "072"
                    If IsNumeric(value) Then
                        _asst2.NUMBER18 = CDbl(value)
                    Else
                        _asst2.NUMBER18 = Nothing
                    End If
                Case "073"
                    If IsNumeric(value) Then
                        _asst2.NUMBER19 = CDbl(value)
                    Else
                        _asst2.NUMBER19 = Nothing
                    End If
                Case "074"
                    If IsNumeric(value) Then
                        _asst2.NUMBER20 = CDbl(value)
                    Else
                        _asst2.NUMBER20 = Nothing
                    End If
                Case "075"
                    If IsNumeric(value) Then
                        _asst2.NUMBER21 = CDbl(value)
                    Else
                        _asst2.NUMBER21 = Nothing
                    End If
                Case "076"
                    If IsNumeric(value) Then
                        ' From "076" through "084", CDbl keeps fractions, matching "019" to "024".
                        _asst2.NUMBER22 = CDbl(value)
                    Else
                        ' Items from "076" to "084" follow the same pattern as the rest of the
                        ' block: text IsNumeric rejects, such as "abc", sets the field to Nothing.
                        _asst2.NUMBER22 = Nothing
                    End If
                Case "077"
                    If IsNumeric(value) Then
                        _asst2.NUMBER23 = CDbl(value)
                    Else
                        _asst2.NUMBER23 = Nothing
                    End If
                Case "078"
                    If IsNumeric(value) Then
                        _asst2.NUMBER24 = CDbl(value)
                    Else
                        _asst2.NUMBER24 = Nothing
                    End If
                Case "079"
                    If IsNumeric(value) Then
                        _asst2.NUMBER25 = CDbl(value)
                    Else
                        _asst2.NUMBER25 = Nothing
                    End If
                Case "080"
                    If IsNumeric(value) Then
                        _asst2.NUMBER26 = CDbl(value)
                    Else
                        _asst2.NUMBER26 = Nothing
                    End If
                Case "081"
                    If IsNumeric(value) Then
                        _asst2.NUMBER27 = CDbl(value)
                    Else
                        _asst2.NUMBER27 = Nothing
                    End If
                Case "082"
                    If IsNumeric(value) Then
                        _asst2.NUMBER28 = CDbl(value)
                    Else
                        _asst2.NUMBER28 = Nothing
                    End If
                Case "083"
                    If IsNumeric(value) Then
                        _asst2.NUMBER29 = CDbl(value)
                    Else
                        _asst2.NUMBER29 = Nothing
                    End If
                Case "084"
                    If IsNumeric(value) Then
                        ' "084" writes NUMBER30, the last number field. The codes after it are
                        ' choice items, stored without conversion.
                        _asst2.NUMBER30 = CDbl(value)
                    Else
                        _asst2.NUMBER30 = Nothing
                    End If
                Case "085"
                    ' The second choice block uses the getter's offset of 72, so "085" writes
                    ' COMBO13. Matching the offsets in both accessors is what makes a written
                    ' choice read back from the same code.
                    _asst2.COMBO13 = value
                Case "086"
                    _asst2.COMBO14 = value
                Case "087"
                    _asst2.COMBO15 = value
                Case "088"
                    _asst2.COMBO16 = value
                Case "089"
                    _asst2.COMBO17 = value
                Case "090"
                    _asst2.COMBO18 = value
                Case "091"
                    _asst2.COMBO19 = value
                Case "092"
                    _asst2.COMBO20 = value
                Case "093"
                    _asst2.COMBO21 = value
                Case "094"
                    _asst2.COMBO22 = value
                Case "095"
                    _asst2.COMBO23 = value
                Case "096"
                    _asst2.COMBO24 = value
                Case "097"
                    _asst2.COMBO25 = value
                Case "098"
                    _asst2.COMBO26 = value
                Case "099"
                    _asst2.COMBO27 = value
                Case "100"
                    ' "100" writes COMBO28. Like the getter, the setter needs the full
                    ' three-character code, so "99" or "0100" matches no Case and is dropped.
                    _asst2.COMBO28 = value
                Case "101"
                    _asst2.COMBO29 = value
                Case "102"
                    _asst2.COMBO30 = value
                Case "103"
                    _asst2.COMBO31 = value
                Case "104"
                    _asst2.COMBO32 = value
                Case "105"
                    _asst2.COMBO33 = value
                Case "106"
                    _asst2.COMBO34 = value
                Case "107"
                    _asst2.COMBO35 = value
                Case "108"
                    ' "108" writes COMBO36, the highest code handled. A code above it, or any
                    ' other unmatched text, leaves the Select without writing anything.
                    _asst2.COMBO36 = value
            End Select
        End Set
    End Property
#End Region
#End Region

End Class
