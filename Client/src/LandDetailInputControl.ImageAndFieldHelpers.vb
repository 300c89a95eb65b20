' Helpers for the land detail input control that link each parcel's image file and list entries to
' the village, LB and XB values on screen. Image names are built by joining the parent form's
' village value with the LB and XB values plus an extension. They live under a data\image\<config
' year> folder found from the parent of the working directory. IfDXBImg and IfHaveXBImg check that
' folder, and UploadXBImgFile copies a chosen file into it. Me.Tag equal to "update" makes the
' village come from FormGYLChangeMain instead of FormGYLInputMain. FillListBox and FillQWMC query
' GYLXBMX through dbClass, while TextToNull and FontToRed reset or recolor editors.
Imports System.IO
Partial Public Class LandDetailInputControl
    Inherits UCInputBase

    ''' <summary>
    ''' Switches between upload and view modes for the parcel image. If
    ''' &lt;village&gt;&lt;LB&gt;&lt;XB&gt;.jpg is absent, the upload label, button and path editor
    ''' show and the view button hides; otherwise the reverse. SimpleButtonXBDMLR is moved in both
    ''' cases.
    ''' </summary>
    Private Sub IfDXBImg()
        Dim strXBImg As String
        If Me.Tag = "update" Then
            ' Update mode takes the village from FormGYLChangeMain.GYLXBMX_CUN, e.g. village "A",
            ' LB "3", XB "12" gives "A312.jpg".
            strXBImg = CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue & GYLXBMX_LB.EditValue & GYLXBMX_XB.EditValue & ".jpg", String)
        Else
            strXBImg = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & GYLXBMX_LB.EditValue & GYLXBMX_XB.EditValue & ".jpg", String)
        End If

        Dim path As String
        Dim CurrentPath As String = System.IO.Directory.GetCurrentDirectory ' 获取当前路径
        ' InStrRev gives the 1-based position of the last separator, so the substring keeps
        ' everything up to and including it: "C:\app\bin" becomes "C:\app\". With no separator it
        ' returns 0 and the prefix is empty.
        path = CurrentPath.Substring(0, InStrRev(CurrentPath, IO.Path.DirectorySeparatorChar)) ' 获取上级目录
        Dim imgFilePath As String
        ' The year folder comes from modBase.GetConfigYear, so images are kept per configured
        ' year.
        imgFilePath = path + "\data\image\" & modBase.GetConfigYear() & "\" + strXBImg
        If System.IO.File.Exists(imgFilePath) = False Then
            Label3.Visible = True
            BTNimg.Visible = True
            XBimg.Visible = True
            SimpleButton1.Visible = False

            ' With no image the button is placed at x=234, versus x=122 when the image exists.
            SimpleButtonXBDMLR.Location = New System.Drawing.Point(234, 407)
        Else
            Label3.Visible = False
            BTNimg.Visible = False
            XBimg.Visible = False
            ' Existing image: only the view button stays, with a fixed caption and the Tag "CK".
            SimpleButton1.Visible = True
            SimpleButton1.Text = "查看小班图"
            SimpleButton1.Tag = "CK"
            SimpleButtonXBDMLR.Location = New System.Drawing.Point(122, 407)
        End If

    End Sub
    ''' <summary>
    ''' Puts the image file name, not the full path, into XBimg when it exists under the year
    ''' folder, and clears XBimg otherwise. It always casts the parent to FormGYLInputMain, so it
    ''' needs that form as parent whatever Me.Tag holds.
    ''' </summary>
    Private Sub IfHaveXBImg()
        Dim strXBImg As String
        strXBImg = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & GYLXBMX_LB.EditValue & GYLXBMX_XB.EditValue & ".jpg", String)
        Dim path As String
        Dim CurrentPath As String = System.IO.Directory.GetCurrentDirectory ' 获取当前路径
        path = CurrentPath.Substring(0, InStrRev(CurrentPath, IO.Path.DirectorySeparatorChar)) ' 获取上级目录
        Dim imgFilePath As String

        imgFilePath = path + "\data\image\" & modBase.GetConfigYear() & "\" + strXBImg
        If System.IO.File.Exists(imgFilePath) = False Then ' 如果在路径中不存在该文件，则
            XBimg.EditValue = "" ' 清空文件框
        Else ' 否则
            XBimg.EditValue = strXBImg ' 对文件框中的内容进行赋值
        End If ' 结束如果

    End Sub
    ''' <summary>
    ''' Loads the LB+XB identifiers of every GYLXBMX row for the parent form's year and village into
    ''' ListBoxID, sorted by lb then xb. It needs FormGYLInputMain as parent and does nothing when
    ''' no village is chosen. It appends without clearing existing items.
    ''' </summary>
    Public Sub FillListBox()
        Try
            Dim dc As dbClass 'new一个dbclass类
            Dim ds As DataSet 'new一个DataSet类
            Dim i As Integer '定义变量
            Dim Strsql As String

            If Not CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue = "" Then

                dc = New dbClass
                Label1.Text = "林班小班号"
                ' LB & xb joins the two columns into one ID. Single quotes in the village are
                ' doubled for the SQL literal, and Val turns a non-numeric year into 0.
                Strsql = "select LB & xb AS ID from GYLXBMX where NF=" & Val(Convert.ToString(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & " and CUN='" & Replace(Convert.ToString(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue), "'", "''") & "' order by lb,xb"


                ds = New DataSet
                ds = dc.getds(Strsql)
                ' No matching rows leaves the list as it was.
                If ds.Tables(0).Rows.Count < 1 Then Exit Sub
                For i = 0 To ds.Tables(0).Rows.Count - 1 '循环次数为DataSet的行数
                    ListBoxID.Items.Add(ds.Tables(0).Rows(i).Item(0))  '进行赋值
                Next
            Else
                Exit Sub

            End If
        Catch ex As Exception  '错误处理
            ' Any failure, including the parent cast or the query, is shown in a message box; rows
            ' already added stay in the list.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the file named in XBimg into the year image folder, renamed to village+LB+XB but
    ''' keeping the source extension. A blank XBimg does nothing.
    ''' </summary>
    Private Sub UploadXBImgFile()
        If Trim(XBimg.Text) = "" Then
        Else '否则
            Try

                Dim srcFilePath, currentpath, path, strXBImg, dstFilePath As String

                currentpath = System.IO.Directory.GetCurrentDirectory ' 获取当前路径
                path = currentpath.Substring(0, InStrRev(currentpath, IO.Path.DirectorySeparatorChar)) ' 获取上级目录
                srcFilePath = XBimg.Text ' 将照片框中的赋给字符串变量
                ' CreateDirectory makes the whole year folder path and does nothing if it already
                ' exists, so the copy below has a target folder.
                Call System.IO.Directory.CreateDirectory(path + "\data\image\" & modBase.GetConfigYear()) ' 创建一个新目录
                If Me.Tag = "update" Then
                    ' Update mode reads the village from FormGYLChangeMain, as IfDXBImg does.
                    strXBImg = CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue & GYLXBMX_LB.Text & GYLXBMX_XB.Text, String) ' 将村乡林班小班组织成字符串并赋值给字符串变量strXBImg
                Else
                    strXBImg = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue & GYLXBMX_LB.Text & GYLXBMX_XB.Text, String) ' 将村乡林班小班组织成字符串并赋值给字符串变量strXBImg
                End If
                ' InStrRev finds the last "." as a 1-based position, and minus 1 gives its 0-based
                ' index, so the extension keeps the dot: "D:\pics\a.png" adds ".png". A source
                ' without a dot makes Substring(-1) throw, which the Catch reports.
                dstFilePath = path + "\data\image\" & modBase.GetConfigYear() & "\" + strXBImg + srcFilePath.Substring(InStrRev(srcFilePath, ".") - 1) ' 设置文件目标路径，并将村名林班小班名赋值给字符串变量，组织文件路径
                ' The True argument overwrites an image already stored for the same parcel.
                System.IO.File.Copy(srcFilePath, dstFilePath, True) ' 将选中图片文件复制到该路径下面
                ' Restores the working directory read at the start, since every image path here is
                ' derived from GetCurrentDirectory.
                System.IO.Directory.SetCurrentDirectory(currentpath)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Blanks the parcel's measurement and description editors along with the image path.
    ''' </summary>
    Private Sub TextToNull()
        GYLXBMX_XBMJ.EditValue = ""
        GYLXBMX_YBD.EditValue = ""
        ItemCategoryLookup.EditValue = ""
        GYLXBMX_ZBGD.EditValue = ""
        AccountNumberEdit.EditValue = ""
        GYLXBMX_MMXJ.EditValue = ""
        ParcelDescriptionEdit.EditValue = ""
        GYLXBMX_PJSG.EditValue = ""
        GYLXBMX_PJXJ.EditValue = ""
        XBimg.EditValue = ""
        AreaEdit.EditValue = ""
    End Sub
    ''' <summary>
    ''' Adds the current strLb+strXb to ListBoxID in the same LB-then-XB joined form that
    ''' FillListBox loads.
    ''' </summary>
    Private Sub AddListToListBox()
        Dim strID As String
        strID = strLb + strXb
        ListBoxID.Items.Add(strID)
    End Sub

    ''' <summary>
    ''' Selects the ssqw and STQWMC values of the GYLXBMX row matching the current village, year, LB
    ''' and XB in AreaComboBox and StqwmcComboBox.
    ''' </summary>
    Private Sub FillQWMC()
        Dim dc As dbClass
        Dim ds As New DataSet
        Dim strtempsql As String
        dc = New dbClass

        If Me.Tag = "update" Then
            ' Update mode takes village and year from FormGYLChangeMain's GYLXBMX_CUN and
            ' GYLXBMX_NF, input mode from VillageLookUp and YearTextEdit. Quotes are doubled in
            ' each string literal.
            strtempsql = "select ssqw,STQWMC from GYLXBMX where cun='" & Replace(Convert.ToString(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue), "'", "''") & "' and NF=" & Val(Convert.ToString(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF.EditValue)) & " and xb='" & Replace(Convert.ToString(GYLXBMX_XB.EditValue), "'", "''") & "' and LB='" & Replace(Convert.ToString(GYLXBMX_LB.EditValue), "'", "''") & "'"
        Else
            strtempsql = "select ssqw,STQWMC from GYLXBMX where cun='" & Replace(Convert.ToString(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue), "'", "''") & "' and NF=" & Val(Convert.ToString(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & " and xb='" & Replace(Convert.ToString(GYLXBMX_XB.EditValue), "'", "''") & "' and LB='" & Replace(Convert.ToString(GYLXBMX_LB.EditValue), "'", "''") & "'"
        End If

        ds = dc.getds(strtempsql)

        ' Only the first matching row is used; with none, both combo boxes keep their current
        ' selection.
        If ds.Tables(0).Rows.Count > 0 Then

            AreaComboBox.SelectedItem = ds.Tables(0).Rows(0).Item(0)

            StqwmcComboBox.SelectedItem = ds.Tables(0).Rows(0).Item(1)
        End If
    End Sub
    ''' <summary>
    ''' Colors the same set of editors red when IfOderRed is True and black otherwise. A control
    ''' added to one branch must also be added to the other, or it keeps whichever color it last
    ''' had.
    ''' </summary>
    Private Sub FontToRed()

        If IfOderRed = True Then
            ProtectionGradeLookup.Properties.Appearance.ForeColor = Color.Red
            UnitTypeLookup.Properties.Appearance.ForeColor = Color.Red
            GYLXBMX_JDSH.Properties.Appearance.ForeColor = Color.Red
            ContractNumberEdit.Properties.Appearance.ForeColor = Color.Red
            LandOwnershipLookup.Properties.Appearance.ForeColor = Color.Red
            ForestOwnershipLookup.Properties.Appearance.ForeColor = Color.Red
            RoadLookup.Properties.Appearance.ForeColor = Color.Red
            BuildingLookup.Properties.Appearance.ForeColor = Color.Red
            QuantityGradeLookup.Properties.Appearance.ForeColor = Color.Red
            QljgLookUp.Properties.Appearance.ForeColor = Color.Red
            ForestTypeLookup.Properties.Appearance.ForeColor = Color.Red
            StqwmcComboBox.Properties.Appearance.ForeColor = Color.Red
            ForestTypeDescriptionEdit.Properties.Appearance.ForeColor = Color.Red
            SubdivisionLookup.Properties.Appearance.ForeColor = Color.Red
            HouseholdCodeLookup.Properties.Appearance.ForeColor = Color.Red
            SubHouseholdCodeLookup.Properties.Appearance.ForeColor = Color.Red
            ForestGradeLookup.Properties.Appearance.ForeColor = Color.Red
            PlanningTypeLookup.Properties.Appearance.ForeColor = Color.Red
            GYLXBMX_LB.Properties.Appearance.ForeColor = Color.Red
            GYLXBMX_XB.Properties.Appearance.ForeColor = Color.Red
            ZuComboBox.Properties.Appearance.ForeColor = Color.Red
            OwnershipCertificateEdit.Properties.Appearance.ForeColor = Color.Red
            XdmEdit.Properties.Appearance.ForeColor = Color.Red
            DistrictLookup.Properties.Appearance.ForeColor = Color.Red
            SzjgComboBox.Properties.Appearance.ForeColor = Color.Red
            HouseholdUnitLookup.Properties.Appearance.ForeColor = Color.Red
            AreaComboBox.Properties.Appearance.ForeColor = Color.Red
            ProtectionLookUp.Properties.Appearance.ForeColor = Color.Red
            UseYearLookUp.Properties.Appearance.ForeColor = Color.Red
            LandUseRightsLookup.Properties.Appearance.ForeColor = Color.Red
            BcqsndEdit.Properties.Appearance.ForeColor = Color.Red

        Else
            ProtectionGradeLookup.Properties.Appearance.ForeColor = Color.Black
            UnitTypeLookup.Properties.Appearance.ForeColor = Color.Black
            GYLXBMX_JDSH.Properties.Appearance.ForeColor = Color.Black
            ContractNumberEdit.Properties.Appearance.ForeColor = Color.Black
            LandOwnershipLookup.Properties.Appearance.ForeColor = Color.Black
            ForestOwnershipLookup.Properties.Appearance.ForeColor = Color.Black
            RoadLookup.Properties.Appearance.ForeColor = Color.Black
            BuildingLookup.Properties.Appearance.ForeColor = Color.Black
            QuantityGradeLookup.Properties.Appearance.ForeColor = Color.Black
            QljgLookUp.Properties.Appearance.ForeColor = Color.Black
            ForestTypeLookup.Properties.Appearance.ForeColor = Color.Black
            StqwmcComboBox.Properties.Appearance.ForeColor = Color.Black
            ForestTypeDescriptionEdit.Properties.Appearance.ForeColor = Color.Black
            SubdivisionLookup.Properties.Appearance.ForeColor = Color.Black
            HouseholdCodeLookup.Properties.Appearance.ForeColor = Color.Black
            SubHouseholdCodeLookup.Properties.Appearance.ForeColor = Color.Black
            ForestGradeLookup.Properties.Appearance.ForeColor = Color.Black
            PlanningTypeLookup.Properties.Appearance.ForeColor = Color.Black
            GYLXBMX_LB.Properties.Appearance.ForeColor = Color.Black
            GYLXBMX_XB.Properties.Appearance.ForeColor = Color.Black
            ZuComboBox.Properties.Appearance.ForeColor = Color.Black
            OwnershipCertificateEdit.Properties.Appearance.ForeColor = Color.Black
            XdmEdit.Properties.Appearance.ForeColor = Color.Black
            DistrictLookup.Properties.Appearance.ForeColor = Color.Black
            SzjgComboBox.Properties.Appearance.ForeColor = Color.Black
            HouseholdUnitLookup.Properties.Appearance.ForeColor = Color.Black
            AreaComboBox.Properties.Appearance.ForeColor = Color.Black
            ProtectionLookUp.Properties.Appearance.ForeColor = Color.Black
            UseYearLookUp.Properties.Appearance.ForeColor = Color.Black
            LandUseRightsLookup.Properties.Appearance.ForeColor = Color.Black
            BcqsndEdit.Properties.Appearance.ForeColor = Color.Black
        End If

    End Sub

End Class
