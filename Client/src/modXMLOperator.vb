Imports System
Imports System.IO
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Xml.Serialization

Module modXMLOperator
    ''' <summary>
    ''' The type passed in must match the root element the XML was written from, or XmlSerializer
    ''' throws instead of returning an object.
    ''' </summary>
    Public Function DeSerializer(ByVal sXml As String, ByVal type As System.Type) As Object
        '反序列化
        Dim x As XmlSerializer = New XmlSerializer(type)
        Dim xmlsr As StringReader = New StringReader(sXml)
        Return x.Deserialize(xmlsr)
    End Function

    Public Function Serializer(ByVal objToXml As Object) As String
        '序列化出现编码类型为UTF-16, 添加一个Serializer方法成为Serializer(ByVal objToXml As Object,ByVal sEncode as String)
        On Error GoTo err
        Dim xmlStringWriter As New StringWriter
        Dim x As New XmlSerializer(objToXml.GetType)
        x.Serialize(xmlStringWriter, objToXml)
        Dim sReturnString As String
        sReturnString = xmlStringWriter.GetStringBuilder.ToString
        ' Dropping CR and LF flattens the indented serializer output to one line; line breaks
        ' inside text values are lost too.
        sReturnString = sReturnString.Replace(vbCr, "")
        sReturnString = sReturnString.Replace(vbLf, "")
        Return sReturnString
err:
        Return ""
    End Function

    ''' <summary>
    ''' No error handler here, so failures reach the caller, unlike the one-argument overload.
    ''' </summary>
    Public Function Serializer(ByVal objToXml As Object, ByVal sEncode As String) As String
        Dim xmlStringWriter As New StringWriter
        Dim x As New XmlSerializer(objToXml.GetType)
        x.Serialize(xmlStringWriter, objToXml)
        Dim sReturnString As String
        sReturnString = xmlStringWriter.GetStringBuilder.ToString
        ' StringWriter reports UTF-16, so the declaration says encoding="utf-16"; this relabels it
        ' only, the text is not re-encoded, and every "utf-16" in the data is replaced as well.
        sReturnString = sReturnString.Replace("utf-16", sEncode)
        sReturnString = sReturnString.Replace(vbCr, "")
        sReturnString = sReturnString.Replace(vbLf, "")
        Return sReturnString
    End Function
    Public Function getFieldTypeFromXml(ByVal fieldCode As String, ByVal tableCode As String, ByVal oXmlDoc As XmlDocument) As Object
        Dim i As Integer
        Dim xmlNodeTTC As XmlElement
        Dim xmlNodeTTCS As XmlElement
        Dim sFieldCode As String
        Dim sFieldTypeName As String
        Dim sTableCode As String
        ' Expects the first child of the root to hold one element per field, each with DataType,
        ' FieldCode and TableCode children; a missing tag makes Item(0) Nothing and throws.
        xmlNodeTTCS = oXmlDoc.DocumentElement.ChildNodes.Item(0)
        For i = 0 To xmlNodeTTCS.ChildNodes.Count - 1
            xmlNodeTTC = xmlNodeTTCS.ChildNodes.Item(i)
            sFieldTypeName = xmlNodeTTC.GetElementsByTagName("DataType").Item(0).InnerText
            sFieldCode = xmlNodeTTC.GetElementsByTagName("FieldCode").Item(0).InnerText
            sTableCode = xmlNodeTTC.GetElementsByTagName("TableCode").Item(0).InnerText
            ' Matching ignores case and the first match wins.
            If tableCode.ToUpper = sTableCode.ToUpper AndAlso fieldCode.ToUpper = sFieldCode.ToUpper Then Return sFieldTypeName
        Next
        Return Nothing
    End Function
    Public Function getFieldCodesFromXml(ByVal tableCode As String, ByVal oXmlData As String) As String
        Dim i As Integer
        Dim xmlNodeTTC As XmlElement
        Dim xmlNodeTTCS As XmlElement
        Dim xmlDoc As XmlDocument
        Dim userData As String
        Dim sFieldCode As String
        Dim sFieldTypeName As String
        Dim sReturn As String
        Dim sTableCode As String
        xmlDoc = New XmlDocument
        ' With no resolver, LoadXml does not fetch external DTDs or entities.
        xmlDoc.XmlResolver = Nothing
        userData = oXmlData
        xmlDoc.LoadXml(userData)
        '获取该小班类型所含属性
        xmlNodeTTCS = xmlDoc.DocumentElement.ChildNodes.Item(0)

        For i = 0 To xmlNodeTTCS.ChildNodes.Count - 1
            xmlNodeTTC = xmlNodeTTCS.ChildNodes.Item(i)
            sFieldTypeName = xmlNodeTTC.GetElementsByTagName("DataType").Item(0).InnerText
            sFieldCode = xmlNodeTTC.GetElementsByTagName("FieldCode").Item(0).InnerText
            sTableCode = xmlNodeTTC.GetElementsByTagName("TableCode").Item(0).InnerText
            ' Unlike getFieldTypeFromXml, this compares table codes case-sensitively.
            If tableCode = sTableCode Then
                sReturn = sReturn & sFieldCode & ","
            End If
        Next
        ' Every code keeps a trailing comma, e.g. "AREA,TYPE,"; with no match sReturn was never
        ' assigned and Nothing is returned.
        Return sReturn
    End Function
End Module
