' Code-behind helpers for a plot-entry control that manage a plot image file, fill two combo boxes
' from the GYLXBMX table, recolor code fields and clear measurement fields. Each helper that reads
' the parent form checks Me.Tag; "update" means the parent is FormGYLChangeMain, and any other
' value means FormGYLInputMain. The image name is built from the village value, LbEdit and XbEdit,
' and the file sits under data\image\<GetConfigYear()> beside the parent of the working directory.
' XBimg holds the image state: UploadXBImgFile reads a source path from it, IfHaveXBImg writes the
' bare file name or "" into it, and TextToNull empties it.
Imports DevExpress.XtraEditors

Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

#Region " 附件管理 "
    ''' <summary>
    ''' Chooses between the upload controls and the view button by whether the plot's .jpg already
    ''' exists. Only the .jpg extension is checked, so an image copied with another extension counts
    ''' as absent.
    ''' </summary>
    Private Sub IfDXBImg()
        Dim DXBImgText As String
        ' The parent-form cast must match Tag, or CType throws InvalidCastException.
        If Me.Tag = "update" Then
            DXBImgText = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue & LbEdit.EditValue & XbEdit.EditValue & ".jpg"
        Else
            DXBImgText = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & LbEdit.EditValue & XbEdit.EditValue & ".jpg"
        End If

        Dim currentDirectory As String
        Dim dirPath As String = System.IO.Directory.GetCurrentDirectory
        ' InStrRev gives the 1-based position of the last separator, and that position is used as
        ' the length, so the result is the parent folder with its trailing separator. For example,
        ' "C:\app\bin" yields "C:\app\" (length 7).
        currentDirectory = dirPath.Substring(0, InStrRev(dirPath, IO.Path.DirectorySeparatorChar))

        Dim copyTo = currentDirectory & "\data\image\" & GetConfigYear() & "\" & DXBImgText
        ' When the file is missing, the label, upload button and XBimg path box are shown so a
        ' file can be chosen. When it exists, they are hidden and SimpleButton1 is reused as the
        ' view button, with Tag "CK".
        If System.IO.File.Exists(copyTo) = False Then
            Label3.Visible = True
            BTNimg.Visible = True
            XBimg.Visible = True
            SimpleButton1.Visible = False
        Else
            Label3.Visible = False
            BTNimg.Visible = False
            XBimg.Visible = False
            SimpleButton1.Visible = True
            SimpleButton1.Text = "查看小班图"
            SimpleButton1.Tag = "CK"
        End If

    End Sub
    ''' <summary>
    ''' Puts only the file name, not the full path, into XBimg when the image exists, and ""
    ''' otherwise. This helper has no update branch, so it needs the parent to be FormGYLInputMain.
    ''' </summary>
    Private Sub IfHaveXBImg()
        Dim DXBImgText As String
        DXBImgText = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & LbEdit.EditValue & XbEdit.EditValue & ".jpg"

        Dim currentDirectory As String
        Dim dirPath As String = System.IO.Directory.GetCurrentDirectory
        currentDirectory = dirPath.Substring(0, InStrRev(dirPath, IO.Path.DirectorySeparatorChar))

        Dim copyTo = currentDirectory & "\data\image\" & GetConfigYear() & "\" & DXBImgText
        If System.IO.File.Exists(copyTo) = False Then
            XBimg.EditValue = ""

        Else
            XBimg.EditValue = DXBImgText
        End If

    End Sub

    '复制文件到指定路径
    Private Sub UploadXBImgFile()
        ' A blank path means no image was picked, so nothing is copied.
        If Trim(Me.XBimg.Text) = "" Then
            Exit Sub
        End If
        Try

            Dim currentDirectory As String
            Dim dirPath As String = System.IO.Directory.GetCurrentDirectory
            currentDirectory = dirPath.Substring(0, InStrRev(dirPath, IO.Path.DirectorySeparatorChar))
            Dim copyFrom As String '源路径
            Dim copyTo As String '目的路径
            Dim DXBImgText As String
            copyFrom = Me.XBimg.Text
            ' CreateDirectory does nothing if the year folder already exists, so it is safe to
            ' call before every copy.
            System.IO.Directory.CreateDirectory(currentDirectory & "\data\image\" & GetConfigYear())

            If Me.Tag = "update" Then
                ' Text is used here, whereas the existence checks use EditValue. The two can
                ' differ if an editor formats its display text.
                DXBImgText = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue & LbEdit.Text & XbEdit.Text
            Else
                DXBImgText = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & LbEdit.Text & XbEdit.Text
            End If

            ' The source extension is kept, dot included. For "D:\pics\map.png", InStrRev finds
            ' the last dot at position 12, and 12 - 1 = 11 is the 0-based index, so Substring
            ' gives ".png". A path with no dot gives Substring(-1), which throws and lands in the
            ' Catch.
            copyTo = currentDirectory & "\data\image\" & GetConfigYear() & "\" & DXBImgText & copyFrom.Substring(InStrRev(copyFrom, ".") - 1)
            ' Overwrite is True, so uploading again for the same village, LB and XB replaces the
            ' earlier image.
            System.IO.File.Copy(copyFrom, copyTo, True)

            ' Restores the working directory captured at the start. Every later path in this file
            ' is derived from the working directory, so a changed one would move the image folder.
            System.IO.Directory.SetCurrentDirectory(dirPath)
        Catch ex As Exception
            ' Any failure, such as a missing source or a bad path, is reported to the user and not
            ' rethrown. The copy is simply not done.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Looks up the stored values for the current village, year, XB and LB. If a row exists, its
    ''' first two columns become the selected items of GYLXBMX_SSQW and GYLXBMX_STQWMC. With no row,
    ''' both combos keep whatever they held.
    ''' </summary>
    Private Sub FillQWMC()
        Dim ds As New DataSet
        Dim sqlqwmc As String

        If Me.Tag = "update" Then
            ' Text values are quoted and have single quotes doubled. The year value NF is inserted
            ' without quotes.
            sqlqwmc = "select qwmc,STQWMC from GYLXBMX " & _
                 "where cun='" & Replace(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue & "", "'", "''") & "' " & _
                 "and NF=" & CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF.EditValue & " " & _
                 "and xb='" & Replace(XbEdit.EditValue & "", "'", "''") & "' and LB='" & Replace(LbEdit.EditValue & "", "'", "''") & "'"
        Else
            sqlqwmc = "select qwmc,STQWMC from GYLXBMX " & _
                "where cun='" & Replace(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & "", "'", "''") & "' " & _
                "and NF=" & CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue & " " & _
                "and xb='" & Replace(XbEdit.EditValue & "", "'", "''") & "' and LB='" & Replace(LbEdit.EditValue & "", "'", "''") & "'"
        End If


        ds = gDataOperator.GetDS(sqlqwmc)
        ' Only the first row is read, even if several rows match.
        If ds.Tables(0).Rows.Count > 0 Then
            GYLXBMX_SSQW.SelectedItem = ds.Tables(0).Rows(0)(0)
            GYLXBMX_STQWMC.SelectedItem = ds.Tables(0).Rows(0)(1)
        End If
    End Sub

    ''' <summary>
    ''' Sets all the listed code fields to red when IfOderRedDM is true, and back to black
    ''' otherwise. Both branches must list the same controls so that every field turned red can be
    ''' reset.
    ''' </summary>
    Private Sub FontToRed() '字体颜色标为红色
        If Me.IfOderRedDM Then
            Me.BhdjEdit.Properties.Appearance.ForeColor = Color.Red

            Me.DwxzEdit.Properties.Appearance.ForeColor = Color.Red

            Me.JdshEdit.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_HB.Properties.Appearance.ForeColor = Color.Red

            Me.TdqsEdit.Properties.Appearance.ForeColor = Color.Red

            Me.LmqsEdit.Properties.Appearance.ForeColor = Color.Red

            Me.DlEdit.Properties.Appearance.ForeColor = Color.Red

            Me.LzEdit.Properties.Appearance.ForeColor = Color.Red

            Me.SljkdjEdit.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_QLJG.Properties.Appearance.ForeColor = Color.Red

            Me.StqwEdit.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_STQWMC.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_STQWMS.Properties.Appearance.ForeColor = Color.Red

            Me.SecondCodeEdit.Properties.Appearance.ForeColor = Color.Red

            Me.HmhcdEdit.Properties.Appearance.ForeColor = Color.Red

            Me.FourthCodeEdit.Properties.Appearance.ForeColor = Color.Red

            Me.FifthCodeEdit.Properties.Appearance.ForeColor = Color.Red

            Me.SixthCodeEdit.Properties.Appearance.ForeColor = Color.Red

            Me.LbEdit.Properties.Appearance.ForeColor = Color.Red

            Me.XbEdit.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_ZU.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_QSZMC.Properties.Appearance.ForeColor = Color.Red

            Me.XdmEdit.Properties.Appearance.ForeColor = Color.Red

            Me.QyEdit.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_SZJG.Properties.Appearance.ForeColor = Color.Red

            Me.LzuEdit.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_SSQW.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_BAOHUDJ.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_LMSYQS.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_TDSYQS.Properties.Appearance.ForeColor = Color.Red

            Me.GYLXBMX_BCQSND.Properties.Appearance.ForeColor = Color.Red

        Else
            Me.BhdjEdit.Properties.Appearance.ForeColor = Color.Black

            Me.DwxzEdit.Properties.Appearance.ForeColor = Color.Black

            Me.JdshEdit.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_HB.Properties.Appearance.ForeColor = Color.Black

            Me.TdqsEdit.Properties.Appearance.ForeColor = Color.Black

            Me.LmqsEdit.Properties.Appearance.ForeColor = Color.Black

            Me.DlEdit.Properties.Appearance.ForeColor = Color.Black

            Me.LzEdit.Properties.Appearance.ForeColor = Color.Black

            Me.SljkdjEdit.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_QLJG.Properties.Appearance.ForeColor = Color.Black

            Me.StqwEdit.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_STQWMC.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_STQWMS.Properties.Appearance.ForeColor = Color.Black

            Me.SecondCodeEdit.Properties.Appearance.ForeColor = Color.Black

            Me.HmhcdEdit.Properties.Appearance.ForeColor = Color.Black

            Me.FourthCodeEdit.Properties.Appearance.ForeColor = Color.Black

            Me.FifthCodeEdit.Properties.Appearance.ForeColor = Color.Black

            Me.SixthCodeEdit.Properties.Appearance.ForeColor = Color.Black

            Me.LbEdit.Properties.Appearance.ForeColor = Color.Black

            Me.XbEdit.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_ZU.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_QSZMC.Properties.Appearance.ForeColor = Color.Black

            Me.XdmEdit.Properties.Appearance.ForeColor = Color.Black

            Me.QyEdit.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_SZJG.Properties.Appearance.ForeColor = Color.Black

            Me.LzuEdit.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_SSQW.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_BAOHUDJ.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_LMSYQS.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_TDSYQS.Properties.Appearance.ForeColor = Color.Black

            Me.GYLXBMX_BCQSND.Properties.Appearance.ForeColor = Color.Black

        End If
    End Sub
    ''' <summary>
    ''' Empties the measurement, coordinate and image fields by setting EditValue to "".
    ''' </summary>
    Private Sub TextToNull()
        Me.XbmjEdit.EditValue = "" '小班面积

        Me.YbdEdit.EditValue = ""

        Me.FirstCodeEdit.EditValue = ""

        Me.ZbgdEdit.EditValue = ""

        Me.LqzhEdit.EditValue = ""

        Me.MmxjEdit.EditValue = ""

        Me.PdEdit.EditValue = ""

        Me.PjsgEdit.EditValue = ""

        Me.PjxjEdit.EditValue = ""

        ' Clearing XBimg makes a following UploadXBImgFile exit at once, because it finds a blank
        ' path.
        Me.XBimg.EditValue = "" '小班索引图

        Me.LlEdit.EditValue = ""

        Me.GYLXBMX_X.EditValue = ""


        Me.GYLXBMX_Y.EditValue = ""

    End Sub

End Class
