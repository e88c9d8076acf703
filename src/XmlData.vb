''' <summary>
''' 画面定義ファイル（XML）。要素名がそのまま構造体のフィールド名になる。
''' 例: &lt;項目 No="1"&gt;&lt;mintFlag&gt;1&lt;/mintFlag&gt;...&lt;/項目&gt;
''' </summary>
Public Class XmlData
    ''' <summary>
    ''' Loaded once in the constructor and read by every fncGetData call.
    ''' </summary>
    Private mdoc As New Xml.XmlDocument

    Public Sub New(ByVal strXMLFile As String)
        ' A missing or malformed file throws here.
        mdoc.Load(strXMLFile)
    End Sub

    ''' <summary>
    ''' strName の要素を No 順に配列へ読み込む。配列は No の最大値か intMin の大きい方まで取り、
    ''' 定義の無い番号は既定値（非表示）のままとする。
    ''' </summary>
    Public Function fncGetData(Of T)(ByVal strName As String, ByVal intMin As Integer) As T()
        ' Only direct children of the root element with this name are selected.
        Dim nodes As Xml.XmlNodeList = mdoc.DocumentElement.SelectNodes(strName)
        ' Starting at intMin keeps fixed indices up to intMin present even when the file defines
        ' fewer.
        Dim intMax As Integer = intMin
        For Each node As Xml.XmlElement In nodes
            ' An element without a numeric No makes CInt throw.
            intMax = Math.Max(intMax, CInt(node.GetAttribute("No")))
        Next
        ' With intMin 5 and No values 1, 3 and 8, the array gets 9 elements. Indices 0, 2 and 4 to
        ' 7 keep default values.
        Dim udtData(intMax) As T
        For Each node As Xml.XmlElement In nodes
            ' ValueType で持つ（Object だと引数に渡す時に構造体が複写される）
            Dim objData As ValueType = CType(CObj(udtData(CInt(node.GetAttribute("No")))), ValueType)
            ' OfType skips comments and text nodes between the field elements.
            For Each child As Xml.XmlElement In node.ChildNodes.OfType(Of Xml.XmlElement)()
                ' A child name that matches no public field gives Nothing here, and the next line
                ' throws.
                Dim field As Reflection.FieldInfo = GetType(T).GetField(child.Name)
                ' "1" becomes Integer 1. A Boolean field needs "True" or "False", because "1" does
                ' not convert.
                field.SetValue(objData, Convert.ChangeType(child.InnerText, field.FieldType))
            Next
            ' Unboxing copies the filled value back into the array slot.
            udtData(CInt(node.GetAttribute("No"))) = CType(CObj(objData), T)
        Next
        Return udtData
    End Function
End Class

''' <summary>
''' Field names must equal the XML element names, so renaming a field stops it from loading.
''' </summary>
Public Structure 項目
    Public mstrName As String
    Public mintFlag As Integer
    Public mintIndex As Integer
    Public mintTabStop As Integer
    Public mintPosX As Integer
    Public mintPosY As Integer
    Public mintNnsMaxByte As Integer
    Public mintToTxtFlag As Integer
    Public mintOrder As Integer
    Public mintNoteFlag As Integer
    Public mstrNoteContents As String
    Public mintCopyFlag As Integer
    Public mintHome As Integer
    Public mlngInitFrom As Long
    Public mlngInitTo As Long
    Public mstrInitFrom As String
    Public mstrInitTo As String
    Public mstrMemo1 As String
    Public mstrMemo2 As String
End Structure

''' <summary>
''' Used for both the チェックボックス項目 and ラジオボックス項目 lists, up to eight boxes each.
''' </summary>
Public Structure チェックボックス項目
    Public mintFlag As Integer
    Public mstrGbxNm As String
    Public mintLocationX As Integer
    Public mintLocationY As Integer
    Public mintSizeWidth As Integer
    Public mintSizeHeight As Integer
    Public mstrchkNm1 As String
    Public mstrchkNm2 As String
    Public mstrchkNm3 As String
    Public mstrchkNm4 As String
    Public mstrchkNm5 As String
    Public mstrchkNm6 As String
    Public mstrchkNm7 As String
    Public mstrchkNm8 As String
    Public mblnchkNm1Flag As Boolean
    Public mblnchkNm2Flag As Boolean
    Public mblnchkNm3Flag As Boolean
    Public mblnchkNm4Flag As Boolean
    Public mblnchkNm5Flag As Boolean
    Public mblnchkNm6Flag As Boolean
    Public mblnchkNm7Flag As Boolean
    Public mblnchkNm8Flag As Boolean
    Public mblnchkNm1_Chk As Boolean
    Public mblnchkNm2_Chk As Boolean
    Public mblnchkNm3_Chk As Boolean
    Public mblnchkNm4_Chk As Boolean
    Public mblnchkNm5_Chk As Boolean
    Public mblnchkNm6_Chk As Boolean
    Public mblnchkNm7_Chk As Boolean
    Public mblnchkNm8_Chk As Boolean
    Public mintchkNm1_X As Integer
    Public mintchkNm1_Y As Integer
    Public mintchkNm2_X As Integer
    Public mintchkNm2_Y As Integer
    Public mintchkNm3_X As Integer
    Public mintchkNm3_Y As Integer
    Public mintchkNm4_X As Integer
    Public mintchkNm4_Y As Integer
    Public mintchkNm5_X As Integer
    Public mintchkNm5_Y As Integer
    Public mintchkNm6_X As Integer
    Public mintchkNm6_Y As Integer
    Public mintchkNm7_X As Integer
    Public mintchkNm7_Y As Integer
    Public mintchkNm8_X As Integer
    Public mintchkNm8_Y As Integer
End Structure

Public Structure Command項目
    Public mstrConnand As String
End Structure
