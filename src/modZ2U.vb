''' <summary>
''' Holds the terms text and an ordered table of regex rules, which sZ2U runs one after another over
''' the whole string, each rule working on what the one before produced. The first block maps Zawgyi
''' code points to Unicode ones. The later blocks match Unicode code points and move marks into
''' Unicode storage order, so they must stay after the mapping. Inside the mapping, the medial
''' shifts run from 103D down to 1039, so a character is never moved twice: 1039 becomes 103A only
''' after the old 103A has already become 103B. For example, 1031 1000 103A first becomes 1031 1000
''' 103B, and then 1031 is moved behind the consonant and its medial, giving 1000 103B 1031.
''' </summary>
Module modZ2U
    ' The terms of use that frmTNC shows; they must be scrolled through before they can be agreed to.
    Public sTNC As String = "Z2U - Terms of use

Z2U converts Burmese text from the Zawgyi encoding to Unicode.
Please read these terms to the end before you agree to them.

1. Z2U is given as it is, free of charge, with no warranty of any kind.

2. Conversion follows rules, and rules cannot know every way that text was typed.
Some words may come out in the wrong order or with the wrong letters.

3. Check the converted text before you rely on it, publish it or send it to others.

4. Keep a copy of your original text. Z2U does not keep it for you.

5. The makers of Z2U are not liable for any loss or damage that comes from
its use, or from text that it converted wrongly.

6. Z2U counts how many conversions you made and how much text you converted.
These counts are kept on this computer only and are sent nowhere.

7. Z2U needs no network connection and sends none of your text anywhere.

8. You may use Z2U for personal and for commercial work.

9. You may not sell Z2U itself, or pass it off as your own work.

10. These terms may change with a new version of Z2U.
You will be asked to agree again if they do.

If you do not agree, click Exit and Z2U will close.
If you agree, tick the box below and click the button to go on."

    ' Zawgyi to Unicode, in order: Zawgyi's code points become Unicode's, then the marks
    ' are moved into Unicode's storage order. Replacements are written with \u escapes.
    Private ReadOnly aZ2U As String(,) = {
        {"\u1025(?=[\u1039\u102C])", "\u1009"}, {"\u1025\u102E", "\u1026"},
        {"(?<=[\u1000-\u103F])\u1040(?![\u1040-\u1049])|(?<![\u1040-\u1049])\u1040(?=[\u102B-\u103F])", "\u101D"},
        {"(?<=[\u1000-\u103F])\u1047(?![\u1040-\u1049])|(?<![\u1040-\u1049])\u1047(?=[\u102B-\u103F])", "\u101B"},
        {"\u103D", "\u103E"}, {"\u103C", "\u103D"}, {"\u103B", "\u103C"}, {"\u103A", "\u103B"}, {"\u1039", "\u103A"},
        {"\u1033", "\u102F"}, {"\u1034", "\u1030"}, {"\u105A", "\u102B\u103A"},
        {"\u1060", "\u1039\u1000"}, {"\u1061", "\u1039\u1001"}, {"\u1062", "\u1039\u1002"}, {"\u1063", "\u1039\u1003"},
        {"\u1065", "\u1039\u1005"}, {"[\u1066\u1067]", "\u1039\u1006"}, {"\u1068", "\u1039\u1007"}, {"\u1069", "\u1039\u1008"},
        {"\u106A", "\u1009"}, {"\u106B", "\u100A"}, {"\u106C", "\u1039\u100B"}, {"\u106D", "\u1039\u100C"},
        {"\u106E", "\u100D\u1039\u100D"}, {"\u106F", "\u100D\u1039\u100E"}, {"\u1070", "\u1039\u100F"},
        {"[\u1071\u1072]", "\u1039\u1010"}, {"[\u1073\u1074]", "\u1039\u1011"}, {"\u1075", "\u1039\u1012"},
        {"\u1076", "\u1039\u1013"}, {"\u1077", "\u1039\u1014"}, {"\u1078", "\u1039\u1015"}, {"\u1079", "\u1039\u1016"},
        {"\u107A", "\u1039\u1017"}, {"[\u107B\u1093]", "\u1039\u1018"}, {"\u107C", "\u1039\u1019"}, {"\u1085", "\u1039\u101C"},
        {"\u107D", "\u103B"}, {"[\u107E-\u1084]", "\u103C"}, {"\u1086", "\u103F"}, {"\u1087", "\u103E"},
        {"\u1088", "\u103E\u102F"}, {"\u1089", "\u103E\u1030"}, {"\u108A", "\u103D\u103E"},
        {"\u108B", "\u1064\u102D"}, {"\u108C", "\u1064\u102E"}, {"\u108D", "\u1064\u1036"}, {"\u108E", "\u102D\u1036"},
        {"\u108F", "\u1014"}, {"\u1090", "\u101B"}, {"\u1091", "\u100F\u1039\u100D"}, {"\u1092", "\u100B\u1039\u100C"},
        {"[\u1094\u1095]", "\u1037"}, {"\u1096", "\u1039\u1010\u103D"}, {"\u1097", "\u100B\u1039\u100B"},
        {"\u1031(\u103C?[\u1000-\u1021\u103F]\u1064?(?:\u1039[\u1000-\u1021])*[\u103B-\u103E]*)", "$1\u1031"},
        {"\u103C([\u1000-\u1021\u103F]\u1064?(?:\u1039[\u1000-\u1021])*)", "$1\u103C"},
        {"([\u1000-\u1021])\u1064", "\u1004\u103A\u1039$1"},
        {"\u103E([\u103B-\u103D]+)", "$1\u103E"}, {"\u103D([\u103B\u103C]+)", "$1\u103D"}, {"\u103C\u103B", "\u103B\u103C"},
        {"([\u102F\u1030])([\u102D\u102E\u1032])", "$2$1"}, {"\u1036([\u102B-\u1030\u1032])", "$1\u1036"},
        {"\u1037([\u102B-\u1030\u1032-\u1036])", "$1\u1037"}, {"\u103A\u1037", "\u1037\u103A"},
        {"\u1038([\u102B-\u1030\u1032-\u1037\u103A])", "$1\u1038"}}

    ''' <summary>
    ''' Applies the rows of aZ2U in row order and returns the result. Text with no code points that
    ''' any pattern matches comes back unchanged, and an empty string stays empty.
    ''' </summary>
    Public Function sZ2U(sZawgyi As String) As String
        ' GetUpperBound(0) is the last row index, so rows can be added without touching the loop.
        For i As Integer = 0 To aZ2U.GetUpperBound(0)
            sZawgyi = Regex.Replace(sZawgyi, aZ2U(i, 0), Regex.Unescape(aZ2U(i, 1)))
        Next
        Return sZawgyi
    End Function
End Module
