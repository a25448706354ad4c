' Positions, sizes and fonts the controls of Frm_针灸处方 for the current screen, all within
' ControlWHTL, by multiplying fixed design coordinates by gscreen注册Width horizontally and by
' gscreen注册Height vertically and for font sizes. It works down the form in order: the patient
' header, the history and examination lines, the diagnosis combos, the acupoint/method grid,
' exercise, the seven open-point rows and other treatments. After those come the add and more
' buttons, the right-hand command buttons and the colour swatches. Later positions are chained
' from earlier ones through shared locals such as LblLeft, CmbLeft and the column lefts, many of
' which are reassigned between sections, so the order of the blocks matters. Any run-time error is
' logged through 公用模块.WriteErr and the method returns at once, leaving the controls not yet
' reached where they were.
Partial Module 针灸处方模块
    Public Sub ControlWHTL()
        ' Any error below jumps to err_Renamed, including a scaled value too large for a Short.
        ' Controls already moved keep their new bounds and the rest are left untouched.
        On Error GoTo err_Renamed
        ' The base grid is in design units. Labels start at x=59, label tops sit 4 units below
        ' text-box tops (44 against 40), and text boxes are 27 high against 25 for combos. Each
        ' product is stored in a Short, so after scaling it must stay within -32768..32767 or the
        ' error handler runs.
        Dim LblLeft As Short = gscreen注册Width * 59
        Dim LblTop As Short = gscreen注册Height * 44
        Dim TxtTop As Short = gscreen注册Height * 40
        Dim TxtHeight As Short = gscreen注册Height * 27
        Dim CmbHeight As Short = gscreen注册Height * 25
        ' Several of these locals are reassigned for other purposes further down (McLblLeft,
        ' McTxtWidth, CmbTop, CmbTinyWidth, CmbWidth, TxtLeft, LblWidth, TxtTop). Each holds the
        ' value of its latest assignment, not what its name suggests.
        Dim LblWidth, TxtLeft, McLblLeft, McLblWidth, McTxtWidth, PastLblWidth, ExamLblWidth, CmbLeft, CmbTop, CmbTinyWidth, CmbWidth, YzCmbWidth, Col2Left, Col3Left As Short
        Dim MethodLeft1, PointLeft2, MethodLeft2, PointLeft3, MethodLeft3, PointLeft4, MethodLeft4, RetainLeft, ExerciseLblWidth, ExerciseLeft, ExerciseWidth As Short
        Dim RowTop1, RowTop2, RowTop3, RowTop4, RowTop5, RowTop6, RowTop7, OrderLblLeft, DayTxtWidth As Short
        Dim TxtTop1, TxtTop2, TxtTop3, TxtTop4, TxtTop5, TxtTop6, TxtTop7 As Short
        Dim DayLblLeft, DayLblWidth, HourTxtLeft, HourLblLeft, ShowLblLeft, OtherLeft As Short
        Dim BtnWidth, BtnHeight, BtnTop, BtnTop2, AddBtnLeft, OtherMoreLeft, NowLblHeight, ColorWidth, ColorHeight As Short
        '病人编号
        With Frm_针灸处方
            '编号 
            With .lbl编号
                ' The number label sits at a fixed design position and, unlike the field labels,
                ' uses regular 宋体 rather than bold 楷体.
                .Left = 964 * gscreen注册Width
                .Top = 35 * gscreen注册Height
                ' The new size is the control's current font size times the vertical scale, so the
                ' method expects sizes still to be at their design values; another run multiplies
                ' them again. Every font assignment below follows this same rule.
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '获取键值对的控件位置和大小
            '姓名 
            With .lbl姓名
                .Left = LblLeft
                .Top = LblTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The name label's width is read after its font is replaced, and LblLeft + LblWidth
            ' becomes TxtLeft. TxtLeft is the shared left edge of the 姓名, 主诉, 操作 and 医嘱 boxes, and
            ' LblWidth is reused later to place the ordinal labels of the open-point rows.
            LblWidth = .lbl姓名.Width
            TxtLeft = LblLeft + LblWidth
            With .Txt姓名
                .Left = TxtLeft
                .Width = 180 * gscreen注册Width
                .Height = TxtHeight
                .Top = TxtTop
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '性别
            With .lbl性别
                ' The sex label sits at fixed x=332. Its width, captured next in McLblWidth, is
                ' also the label-to-box offset for the age, pulse and both blood-pressure boxes,
                ' so changing this label's text shifts all of those boxes.
                McLblLeft = 332 * gscreen注册Width
                .Left = McLblLeft
                .Top = LblTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            McLblWidth = .lbl性别.Width
            ' The sex combo starts at the sex label's right edge and is only 45 units wide.
            With .Cmb性别
                .Left = McLblLeft + McLblWidth
                .Top = TxtTop
                .Width = gscreen注册Width * 45
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '年龄
            With .lbl年龄
                ' Only McLblLeft changes here. McLblWidth still holds the 性别 label's width, so
                ' Txt年龄 starts at 451*w plus that width, not after its own label.
                McLblLeft = 451 * gscreen注册Width
                .Left = McLblLeft
                .Top = LblTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt年龄
                .Left = McLblLeft + McLblWidth
                ' McTxtWidth keeps the 47-unit box width so that lbl岁 can be placed flush against
                ' the age box's right edge.
                McTxtWidth = 47 * gscreen注册Width
                .Width = McTxtWidth
                .Height = TxtHeight
                .Top = TxtTop
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl岁
                .Left = McLblLeft + McLblWidth + McTxtWidth
                .Top = LblTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            '联系
            With .lbl联系
                ' The contact label sits at fixed x=597, and its box below uses a fixed 100-unit
                ' offset rather than a measured label width.
                McLblLeft = 597 * gscreen注册Width
                .Left = McLblLeft
                .Top = LblTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt联系
                .Left = McLblLeft + 100 * gscreen注册Width
                .Width = 227 * gscreen注册Width
                .Height = TxtHeight
                .Top = TxtTop
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            '主诉 
            With .lbl主诉
                ' The history lines step down 33 units (主诉 box at 74, 既往史 box at 107), with each
                ' label 3 units below its box's top.
                .Top = 77 * gscreen注册Height
                .Left = LblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The chief-complaint box shares TxtLeft with the name box, so its left edge follows
            ' the 姓名 label's measured width.
            With .Txt主诉
                .Left = TxtLeft
                .Width = 777 * gscreen注册Width
                .Top = 74 * gscreen注册Height
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            '既往史 
            With .lbl既往史
                .Top = 110 * gscreen注册Height
                .Left = LblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' 既往史 measures its own label width instead of using TxtLeft, so its box starts
            ' wherever this label ends.
            PastLblWidth = .lbl既往史.Width
            With .Txt既往史
                .Left = LblLeft + PastLblWidth
                .Width = 793 * gscreen注册Width
                .Top = 107 * gscreen注册Height
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            '体格检查 
            CmbTop = 145 * gscreen注册Height
            ' CmbTop, just set to 145, serves as the examination row's label top, and TxtTop moves
            ' to 140. This new TxtTop is read only by the pulse and blood-pressure boxes.
            TxtTop = 140 * gscreen注册Height
            With .lbl体格检查
                .Left = LblLeft
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The examination label's width determines CmbLeft further down, the left edge shared
            ' by most rows that follow.
            ExamLblWidth = .lbl体格检查.Width
            With .lbl脉搏
                ' Pulse and blood pressure share the examination label's row. Their boxes are
                ' offset from their labels by McLblWidth, which is still the 性别 label's width.
                McLblLeft = 193 * gscreen注册Width
                .Left = McLblLeft
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt脉搏
                .Left = McLblLeft + McLblWidth
                McTxtWidth = 38 * gscreen注册Width
                .Width = McTxtWidth
                .Top = TxtTop
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl次
                ' lbl次 follows the pulse box at 193*w + McLblWidth + 38*w.
                .Left = McLblLeft + McLblWidth + McTxtWidth
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl血压
                McLblLeft = 408 * gscreen注册Width
                .Left = McLblLeft
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The first pressure box starts at 408*w plus the 性别 label width and is 49 units wide,
            ' and the slash label follows it directly.
            With .Txt血压1
                .Left = McLblLeft + McLblWidth
                McTxtWidth = 49 * gscreen注册Width
                .Width = McTxtWidth
                .Top = TxtTop
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl斜
                .Left = McLblLeft + McLblWidth + McTxtWidth
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl斜
                ' McLblLeft and McTxtWidth are reloaded from the slash label, so the second
                ' pressure box starts exactly at the slash's right edge. This read has to come
                ' after the slash's font and Left are set.
                McLblLeft = .Left
                McTxtWidth = .Width
            End With
            With .Txt血压2
                .Left = McLblLeft + McTxtWidth
                McTxtWidth = 49 * gscreen注册Width
                .Width = McTxtWidth
                .Top = TxtTop
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' McLblLeft now holds the second box's left edge and McTxtWidth its 49-unit width, so
            ' the unit label lands right after that box.
            McLblLeft = .Txt血压2.Left
            With .lbl毫米汞柱
                .Left = McLblLeft + McTxtWidth
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            ' CmbLeft equals LblLeft plus the examination label's width. It anchors the
            ' examination and auxiliary boxes, the diagnosis rows, the acupoint grid, the day
            ' boxes and the other-treatment combos.
            CmbLeft = LblLeft + ExamLblWidth

            ' The free-text examination box goes on its own line at 174, below the pulse and
            ' pressure fields.
            With .Txt体格检查
                .Left = CmbLeft
                .Width = 808 * gscreen注册Width
                .Top = 174 * gscreen注册Height
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With


            '辅助检查 
            With .lbl辅助检查
                .Left = LblLeft
                .Top = 210 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            ' The auxiliary-examination box shares CmbLeft with the examination box but is wider
            ' (829 against 808 units).
            With .Txt辅助检查
                .Left = CmbLeft
                .Width = 829 * gscreen注册Width
                .Top = 207 * gscreen注册Height
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '中医诊断
            CmbTop = 240 * gscreen注册Height
            ' In the TCM row each diagnosis combo is 180 wide. CmbWidth 240 is the column width
            ' kept for the Western row and the Col2Left/Col3Left grid.
            CmbTinyWidth = 180 * gscreen注册Width
            CmbWidth = 240 * gscreen注册Width
            With .lbl中医诊断
                .Left = LblLeft
                .Top = 242 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The first diagnosis combo is placed at CmbLeft, and its pattern combo follows
            ' directly at CmbLeft + 180.
            With .Cmb中医诊断1
                .Left = CmbLeft
                .Width = CmbTinyWidth

                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            YzCmbWidth = 95 * gscreen注册Width ''//辩证中的量

            With .ComboBox辩证1
                .Left = CmbLeft + CmbTinyWidth
                .Width = YzCmbWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' Col2Left and Col3Left form a 240+8 grid for the Western row: CmbLeft+248 and
            ' CmbLeft+496 at scale 1. They are computed here because CmbWidth is overwritten
            ' before the acupoint grid.
            Col2Left = CmbLeft + CmbWidth + 8 * gscreen注册Width
            With .Cmb中医诊断2
                ' Inside a nested With the leading dot refers to Cmb中医诊断2, so the form is named
                ' explicitly to read ComboBox辩证1. The TCM row is chained from placed controls. At
                ' scale 1, diagnosis 2 starts at CmbLeft+283, pattern 2 at +463, diagnosis 3 at
                ' +566 and pattern 3 at +746, so it does not line up with Col2Left/Col3Left.
                .Left = Frm_针灸处方.ComboBox辩证1.Left + YzCmbWidth + 8 * gscreen注册Width
                .Width = CmbTinyWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .ComboBox辩证2
                ' This reads Cmb中医诊断2.Left, which was assigned just above. Swapping the order of
                ' these blocks would place the pattern combo from the old position.
                .Left = Frm_针灸处方.Cmb中医诊断2.Left + CmbTinyWidth
                .Width = YzCmbWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            Col3Left = Col2Left + CmbWidth + 8 * gscreen注册Width
            With .Cmb中医诊断3
                .Left = Frm_针灸处方.ComboBox辩证2.Left + YzCmbWidth + 8 * gscreen注册Width
                .Width = CmbTinyWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .ComboBox辩证3
                .Left = Frm_针灸处方.Cmb中医诊断3.Left + CmbTinyWidth
                .Width = YzCmbWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '西医诊断 
            CmbTop = 272 * gscreen注册Height
            ' The Western diagnosis label sits at 273, one unit below the combo top of 272 in
            ' CmbTop.
            With .lbl西医诊断
                .Left = LblLeft
                .Top = 273 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The Western row has three equal 240-wide combos at CmbLeft, Col2Left and Col3Left,
            ' each 8 units apart.
            With .Cmb西医诊断1
                .Left = CmbLeft
                .Width = CmbWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb西医诊断2
                .Left = Col2Left
                .Width = CmbWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            With .Cmb西医诊断3
                .Left = Col3Left
                .Width = CmbWidth
                .Top = CmbTop
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '针灸处方  
            CmbTop = 304 * gscreen注册Height
            With .lbl针灸处方
                .Left = LblLeft
                .Top = 306 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' In the acupoint grid, point combos are 91 wide and method combos 105, and each pair
            ' is followed by a 17-unit gap. At scale 1 the four pairs start at CmbLeft, +213, +426
            ' and +639. These reassignments overwrite the TCM and Western widths.
            CmbTinyWidth = 91 * gscreen注册Width
            With .Cmb穴位1
                .Left = CmbLeft
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' At scale 1, MethodLeft1 = CmbLeft + 91, so each method combo sits directly against
            ' its point combo.
            MethodLeft1 = CmbLeft + CmbTinyWidth
            CmbWidth = 105 * gscreen注册Width
            With .Cmb方法1
                .Left = MethodLeft1
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' At scale 1, PointLeft2 = MethodLeft1 + 105 + 17 = CmbLeft + 213, and PointLeft3 and
            ' PointLeft4 follow the same step.
            PointLeft2 = MethodLeft1 + CmbWidth + 17 * gscreen注册Width
            With .Cmb穴位2
                .Left = PointLeft2
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            MethodLeft2 = PointLeft2 + CmbTinyWidth
            With .Cmb方法2
                .Left = MethodLeft2
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            PointLeft3 = MethodLeft2 + CmbWidth + 17 * gscreen注册Width
            With .Cmb穴位3
                .Left = PointLeft3
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            MethodLeft3 = PointLeft3 + CmbTinyWidth
            With .Cmb方法3
                .Left = MethodLeft3
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            PointLeft4 = MethodLeft3 + CmbWidth + 17 * gscreen注册Width
            With .Cmb穴位4
                .Left = PointLeft4
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            MethodLeft4 = PointLeft4 + CmbTinyWidth
            With .Cmb方法4
                .Left = MethodLeft4
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' The second acupoint row at 335 reuses the four pair columns from the first row,
            ' which keeps both rows aligned.
            CmbTop = 335 * gscreen注册Height
            With .Cmb穴位5
                .Left = CmbLeft
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' Row-two method combos use MethodLeft1..4 exactly as row one does.
            With .Cmb方法5
                .Left = MethodLeft1
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb穴位6
                .Left = PointLeft2
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb方法6
                .Left = MethodLeft2
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb穴位7
                .Left = PointLeft3
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb方法7
                .Left = MethodLeft3
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb穴位8
                .Left = PointLeft4
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmb方法8
                .Left = MethodLeft4
                .Top = CmbTop
                .Width = CmbWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' Row 367 is shared by the retention-time combo, the exercise label and combo, and the
            ' exercise add button.
            CmbTop = 367 * gscreen注册Height
            '留针时间 
            With .lbl留针时间
                .Left = LblLeft
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' The retention combo starts at its own label's right edge rather than at CmbLeft.
            RetainLeft = LblLeft + .lbl留针时间.Width

            With .Cmb留针时间
                .Top = CmbTop
                .Left = RetainLeft
                .Width = 123 * gscreen注册Width
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With


            '功能锻炼 
            With .lbl功能锻炼
                ' The exercise label sits at fixed x=379. Its measured width gives ExerciseLeft,
                ' which the exercise combo, the checked list below it and the exercise add button
                ' all use.
                McLblLeft = 379 * gscreen注册Width
                .Left = McLblLeft
                .Top = CmbTop
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            ExerciseLblWidth = .lbl功能锻炼.Width
            ExerciseLeft = McLblLeft + ExerciseLblWidth
            ExerciseWidth = 169 * gscreen注册Width
            With .Cmb功能锻炼
                .Left = ExerciseLeft
                .Top = CmbTop
                .Height = CmbHeight
                .Width = ExerciseWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' The checked list starts at 392, which at scale 1 is 367 + 25, directly under the
            ' combo. It takes the combo's width so the two line up.
            With .CheckedListBox功能锻炼
                .Left = ExerciseLeft
                .Top = 392 * gscreen注册Height
                .Height = 290 * gscreen注册Height

                .Width = ExerciseWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Button锻炼边框外观
                ' The +10 is added after scaling, so this small button always sits 10 units right
                ' of the scaled x=624, whatever the screen scale.
                .Left = gscreen注册Width * 624 + 10
                .Top = 378 * gscreen注册Height
                .Height = 12 * gscreen注册Height
                .Width = 8 * gscreen注册Width
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            '开穴 
            RowTop1 = 399 * gscreen注册Height
            ' The open-point section has seven rows. Label tops RowTop1..7 are 399, 423, 446, 470,
            ' 494, 518 and 542, and box tops TxtTop1..7 are 398, 422, 446 and so on to 542. Labels
            ' therefore sit at most one unit below their boxes.
            With .lbl开穴
                .Left = LblLeft
                .Top = RowTop1
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' Ordinal labels start 6 units past the 姓名 label's right edge, reusing LblWidth from
            ' the header.
            OrderLblLeft = LblLeft + LblWidth + 6 * gscreen注册Width
            With .lbl第1
                .Top = RowTop1
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            RowTop2 = 423 * gscreen注册Height
            With .lbl第2
                .Top = RowTop2
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            RowTop3 = 446 * gscreen注册Height
            With .lbl第3
                .Top = RowTop3
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            RowTop4 = 470 * gscreen注册Height
            With .lbl第4
                .Top = RowTop4
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            RowTop5 = 494 * gscreen注册Height
            With .lbl第5
                .Top = RowTop5
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            RowTop6 = 518 * gscreen注册Height
            With .lbl第6
                .Top = RowTop6
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            RowTop7 = 542 * gscreen注册Height
            With .lbl第7
                .Top = RowTop7
                .Left = OrderLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' Day boxes are 46 wide at CmbLeft, and the hour boxes later reuse this same width.
            DayTxtWidth = 46 * gscreen注册Width
            TxtTop1 = 398 * gscreen注册Height
            With .Txt天1
                .Top = TxtTop1
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            TxtTop2 = 422 * gscreen注册Height
            With .Txt天2
                .Top = TxtTop2
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            TxtTop3 = 446 * gscreen注册Height
            With .Txt天3
                .Top = TxtTop3
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            TxtTop4 = 470 * gscreen注册Height
            With .Txt天4
                .Top = TxtTop4
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            TxtTop5 = 494 * gscreen注册Height
            With .Txt天5
                .Top = TxtTop5
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            TxtTop6 = 518 * gscreen注册Height
            With .Txt天6
                .Top = TxtTop6
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            TxtTop7 = 542 * gscreen注册Height
            With .Txt天7
                .Top = TxtTop7
                .Height = TxtHeight
                .Left = CmbLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' Day labels sit 10 units after the day box, at CmbLeft + 46 + 10 at scale 1.
            DayLblLeft = CmbLeft + DayTxtWidth + 10 * gscreen注册Width
            With .lbl天1
                .Top = RowTop1
                .Left = DayLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl天2
                .Top = RowTop2
                .Left = DayLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl天3
                .Top = RowTop3
                .Left = DayLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl天4
                .Top = RowTop4
                .Left = DayLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl天5
                .Top = RowTop5
                .Left = DayLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl天6
                .Top = RowTop6
                .Left = DayLblLeft

                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)

            End With
            With .lbl天7
                .Top = RowTop7
                .Left = DayLblLeft

                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)

            End With
            ' Only lbl天1's width is measured. It is used for all seven day labels, and also as the
            ' hour-label width when the display labels and the reference text box are placed.
            DayLblWidth = .lbl天1.Width

            '时
            HourTxtLeft = DayLblLeft + DayLblWidth + 9 * gscreen注册Width

            ' HourTxtLeft = DayLblLeft + the day-label width + 9. Every hour box takes its top
            ' from TxtTopN except Txt时5, which writes 494 directly, the same value as TxtTop5.
            With .Txt时1
                .Top = TxtTop1
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt时2
                .Top = TxtTop2
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt时3
                .Top = TxtTop3
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt时4
                .Top = TxtTop4
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt时5
                .Top = 494 * gscreen注册Height
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt时6
                .Top = TxtTop6
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth

                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt时7
                .Top = TxtTop7
                .Height = TxtHeight
                .Left = HourTxtLeft
                .Width = DayTxtWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' Hour labels follow the hour box by 12 units and take their tops from RowTopN, like
            ' the day labels.
            HourLblLeft = HourTxtLeft + DayTxtWidth + 12 * gscreen注册Width
            With .lbl时1
                .Top = RowTop1
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl时2
                .Top = RowTop2
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl时3
                .Top = RowTop3
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl时4
                .Top = RowTop4
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl时5
                .Top = RowTop5
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl时6
                .Top = RowTop6
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lbl时7
                .Top = RowTop7
                .Left = HourLblLeft
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ShowLblLeft = HourLblLeft + DayLblWidth + 22 * gscreen注册Width
            ' Display labels start 22 units past the hour label's right edge, measured with the
            ' day label's width. Their tops run from 400 to 547 and do not follow RowTopN.
            With .Lbl开穴显示1
                .Top = 400 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Lbl开穴显示2
                .Top = 426 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Lbl开穴显示3
                .Top = 452 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Lbl开穴显示4
                .Top = 477 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Lbl开穴显示5
                .Top = 501 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Lbl开穴显示6
                .Top = 525 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Lbl开穴显示7
                .Top = 547 * gscreen注册Height
                .Left = ShowLblLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            '其他治疗 
            With .lbl其他治疗
                .Left = LblLeft
                .Top = 575 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            CmbTop = 572 * gscreen注册Height
            CmbTinyWidth = 198 * gscreen注册Width
            ' The other-treatment row sits at 572 with four 198-wide combos and 6-unit gaps,
            ' starting at CmbLeft, +204, +408 and +612 at scale 1. CmbTop and CmbTinyWidth keep
            ' these values for the add and more buttons below.
            With .Cmb其他治疗1
                .Left = CmbLeft
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' OtherLeft accumulates one combo width plus the 6-unit gap each time before it places
            ' the next combo.
            OtherLeft = CmbLeft + CmbTinyWidth + 6 * gscreen注册Width

            With .Cmb其他治疗2
                .Left = OtherLeft
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            OtherLeft = OtherLeft + CmbTinyWidth + 6 * gscreen注册Width

            With .Cmb其他治疗3
                .Left = OtherLeft
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            OtherLeft = OtherLeft + CmbTinyWidth + 6 * gscreen注册Width
            With .Cmb其他治疗4
                .Left = OtherLeft
                .Top = CmbTop
                .Width = CmbTinyWidth
                .Height = CmbHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            With .Rich_参考文本
                ' The reference text box starts at HourLblLeft + day-label width + 14, 8 units
                ' left of ShowLblLeft. At scale 1 it spans tops 397 to 564, covering the area of
                ' the display labels. Its font is not rescaled.
                .Left = HourLblLeft + DayLblWidth + 14 * gscreen注册Width
                .Top = 397 * gscreen注册Height
                .Width = 617 * gscreen注册Width
                .Height = 167 * gscreen注册Height
            End With
            '操作
            With .lbl操作
                .Left = LblLeft
                .Top = 606 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt操作
                ' The operation and order boxes share TxtLeft with the name box, so TxtLeft must
                ' not be repurposed before these two blocks run.
                .Left = TxtLeft
                .Width = 847 * gscreen注册Width
                .Top = 603 * gscreen注册Height
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With

            '医嘱 
            With .lbl医嘱
                .Left = LblLeft
                .Top = 639 * gscreen注册Height
                .Font = New System.Drawing.Font("楷体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Txt医嘱
                .Left = TxtLeft
                .Width = 871 * gscreen注册Width
                .Top = 636 * gscreen注册Height
                .Height = TxtHeight
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            End With
            ' All add and more buttons share an 88×22 size. BtnTop 241 and BtnTop2 273 match the
            ' TCM and Western rows.
            BtnWidth = 88 * gscreen注册Width
            BtnHeight = 22 * gscreen注册Height
            BtnTop = 241 * gscreen注册Height
            With .Cmd添加_中医诊断
                ' The TCM add button goes 3 units past pattern combo 1's right edge, CmbLeft+278
                ' at scale 1. The form is named explicitly because of the nested With.
                .Left = Frm_针灸处方.ComboBox辩证1.Left + YzCmbWidth + 3 * gscreen注册Width
                .Top = BtnTop
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            BtnTop2 = 273 * gscreen注册Height
            With .Cmd添加_西医诊断
                ' The Western add button takes Col2Left, the left edge of the second Western
                ' column.
                .Left = Col2Left
                .Top = BtnTop2
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' AddBtnLeft = MethodLeft1 + 105 + 8, which is CmbLeft+204 at scale 1. The
            ' other-treatment add button reuses it.
            AddBtnLeft = MethodLeft1 + CmbWidth + 8 * gscreen注册Width
            With .Cmd添加_针灸处方
                .Left = AddBtnLeft
                .Top = 305 * gscreen注册Height
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmd添加_锻炼
                ' The exercise add button goes 24 units past the exercise combo's right edge, on
                ' row 367.
                .Left = ExerciseLeft + ExerciseWidth + 24 * gscreen注册Width
                .Top = 367 * gscreen注册Height
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With


            With .Cmd添加_开穴
                ' The open-point add button uses a fixed position, x=209 and top 428, inside the
                ' open-point section.
                .Left = 209 * gscreen注册Width
                .Top = 428 * gscreen注册Height
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            With .Cmd添加_其他治疗
                .Left = AddBtnLeft
                ' CmbTop still holds 572 from the other-treatment row, so this button shares that
                ' row.
                .Top = CmbTop
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            '增加更多按钮 
            McTxtWidth = .Cmb中医诊断3.Left + .Cmb中医诊断3.Width + 8 * gscreen注册Width

            ' McTxtWidth was just reused as a left position: diagnosis combo 3's right edge plus
            ' 8, CmbLeft+754 at scale 1, which is read for the Western more button. The TCM more
            ' button instead sits 3 units after pattern combo 3, at CmbLeft+844.
            With .Cmd更多_中医诊断
                .Left = Frm_针灸处方.ComboBox辩证3.Left + YzCmbWidth + 3 * gscreen注册Width
                .Top = BtnTop
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            With .Cmd更多_西医诊断
                .Left = McTxtWidth
                .Top = BtnTop2
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            With .Cmd更多_针灸处方
                ' This is MethodLeft4 + 105 + 8, CmbLeft+843 at scale 1, on the second acupoint
                ' row at 335.
                .Left = MethodLeft4 + CmbWidth + 8 * gscreen注册Width
                .Top = 335 * gscreen注册Height
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' McTxtWidth is reused again, now as the reference box's right edge plus 8, for the
            ' open-point more button at top 539.
            McTxtWidth = .Rich_参考文本.Left + .Rich_参考文本.Width + 8 * gscreen注册Width

            With .Cmd更多_开穴
                .Left = McTxtWidth
                .Top = 539 * gscreen注册Height
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            ' OtherMoreLeft = the left of combo 4 + 198 + 8, which is CmbLeft+818 at scale 1.
            ' CmbTinyWidth must still be 198 at this point.
            OtherMoreLeft = .Cmb其他治疗4.Left + CmbTinyWidth + 8 * gscreen注册Width
            With .Cmd更多_其他治疗
                .Left = OtherMoreLeft
                .Top = CmbTop
                .Height = BtnHeight
                .Width = BtnWidth
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            ' 增加更多按钮结束 

            '建立新的健值对,设置每个button的信息 
            TxtLeft = 94 * gscreen注册Width
            ' TxtLeft and LblWidth are repurposed here: TxtLeft now holds the right-hand buttons'
            ' width (94) and LblWidth their left edge (1098).
            LblWidth = 1098 * gscreen注册Width
            With .Cmd_新建病历
                ' The four right-hand buttons stack 40 units apart, at tops 492, 532, 572 and 612.
                .Top = 492 * gscreen注册Height
                .Left = LblWidth
                .Height = BtnHeight
                .Width = TxtLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With

            '临时保存 
            With .Cmd_临时保存
                .Top = 532 * gscreen注册Height
                .Left = LblWidth
                .Height = BtnHeight
                .Width = TxtLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With


            '打印预览.
            With .Cmd_打印预览
                .Top = 572 * gscreen注册Height
                .Left = LblWidth
                .Height = BtnHeight
                .Width = TxtLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .Cmd_设置
                .Top = 612 * gscreen注册Height
                .Left = LblWidth
                .Height = BtnHeight
                .Width = TxtLeft
                .Font = New System.Drawing.Font("宋体", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            End With
            With .lblNow开穴
                ' The font is set first so that the Height read below reflects the scaled font.
                ' Only Left is assigned here, and Top keeps whatever value it already had.
                .Font = New System.Drawing.Font("隶书", .Font.Size * gscreen注册Height, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                .Left = 128 * gscreen注册Width
                NowLblHeight = .Height '取出当前高度 
            End With

            ' Colour swatches are 17×10. Their Top is NowLblHeight, the banner label's height, and
            ' lblColorKaiXie is given that same height.
            ColorWidth = 17 * gscreen注册Width
            ColorHeight = 10 * gscreen注册Height
            .lblColorKaiXie.Height = NowLblHeight
            With .LblColorKX_8 '右3 
                ' Swatch lefts run from 1257 down to 1138, mostly 17 apart (1189 to 1208 is 19,
                ' and 1208 to 1223 is 15). With a width of 17, neighbouring swatches roughly abut.
                .Left = gscreen注册Width * 1257
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_7 '右2 
                .Left = gscreen注册Width * 1240
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_6 '右1 
                .Left = gscreen注册Width * 1223
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_5
                .Left = gscreen注册Width * 1208
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_4
                .Left = gscreen注册Width * 1189
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_3
                .Left = gscreen注册Width * 1172
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_2
                .Left = gscreen注册Width * 1155
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With
            With .LblColorKX_1
                .Left = gscreen注册Width * 1138
                .Top = NowLblHeight
                .Width = ColorWidth
                .Height = ColorHeight
            End With


        End With
' Normal completion falls through to this label, and the error handler also resumes here.
ExitPoint:
        Exit Sub
err_Renamed:
        ' StackTrace(True) captures file and line information where it is available. It is
        ' appended to Err.Description and logged with a tag naming the module and method.
        Dim st As StackTrace = New StackTrace(True)
        公用模块.WriteErr(Err.Description & st.ToString, "针灸病历模块：ControlWHTL")
        ' Resume ExitPoint clears the error state and leaves the method, so the remaining controls
        ' are not repositioned.
        Resume ExitPoint
    End Sub

End Module
