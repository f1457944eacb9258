' Writes the editor's in-memory data back to as many as four text files, each behind its own
' IsUpdated flag: index 3 for ticket.inc, 0 for propItem.txt.txt, 1 for the item file named by
' INI.__FileName, and 2 for mdlDyna.inc. Rows come from the shared ResData structures, bounded by
' TicketCount and ItemCount or by list counts. Save rebuilds each flagged file by appending one
' line at a time, updates ItemEditor's status label, and calls Application.DoEvents so the form
' stays responsive. All four flags are cleared together only after every section has run.
' FilterDigit and InitBindings are small independent helpers.
Imports System.IO

Module CFunction

    ''' <summary>
    ''' Header line written first into ticket.inc, propItem.txt.txt and the item file. mdlDyna.inc
    ''' never gets it.
    ''' </summary>
    Private Const RubyString As String = "// Created with Ruby - Item List Editor"

    ''' <summary>
    ''' Keeps every character for which Char.IsDigit is true, in order, and converts the joined
    ''' digits with CInt. For example, "ab1c23" gives "123" and then 123. A sign or decimal point is
    ''' dropped, so "-4.5" gives 45. A run of digits larger than the Integer range makes CInt throw
    ''' an OverflowException.
    ''' </summary>
    Public Function FilterDigit(str As String) As Integer
        Dim strData As String = Nothing
        For i As Integer = 0 To str.Length - 1
            If Char.IsDigit(str.Substring(i, 1)) Then
                strData &= str.Substring(i, 1)
            End If
        Next

        Return CInt(strData)
    End Function

    ''' <summary>
    ''' Sections run in a fixed order: tickets, text strings, items, then models. Each section
    ''' checks only its own flag. If a file call throws partway through, the flag-clearing step at
    ''' the end is never reached, so every flag stays set and the next Save rewrites those files
    ''' again.
    ''' </summary>
    Public Sub Save()

        ' dwData indexes the model list. tmpData holds one row before it is appended. gIdx is the
        ' loop index for the ticket, text and item loops, and is reused to clear the flags.
        Dim dwData As Integer
        Dim tmpData As String = Nothing
        Dim gIdx As Integer

        'Save TICKET.INC
        If (IsUpdated(3)) Then
           ItemEditor.ToolStripStatusLabel1.Text = "Saving ticket.inc"
            ' File.AppendAllText creates a missing file and adds to an existing one, so the old
            ' file must go first. Without the delete, the new rows would be added after the
            ' previous contents.
            SafeDelete("ticket.inc")
            File.AppendAllText("ticket.inc", RubyString & vbNewLine)
            tmpData = Nothing
            ' Each kept slot becomes one tab-separated line: ID, map string, X, Y, Z. For example,
            ' ID 5 on map "A" at 1,2,3 is written as 5, A, 1, 2, 3 separated by tabs.
            For gIdx = 0 To TicketCount - 1
                ' Empty (removed) ticket slots are skipped with no placeholder, so rows stay
                ' contiguous and do not keep their array index.
                If Not IsNothing(ResData.Ticket(gIdx).dwID) Then
                    tmpData &= ResData.Ticket(gIdx).dwID
                    tmpData &= vbTab
                    tmpData &= ResData.Ticket(gIdx).dwMapString
                    tmpData &= vbTab
                    tmpData &= ResData.Ticket(gIdx).posX
                    tmpData &= vbTab
                    tmpData &= ResData.Ticket(gIdx).posY
                    tmpData &= vbTab
                    tmpData &= ResData.Ticket(gIdx).posZ
                    tmpData &= vbNewLine

                    Application.DoEvents()

                    ' Every row opens, writes and closes the file on its own, so nothing stays
                    ' buffered between rows.
                    File.AppendAllText("ticket.inc", tmpData)
                    tmpData = Nothing
                End If
            Next
            ' Gives the form a chance to repaint with the last status text before the next section
            ' replaces it.
            Application.DoEvents()
        End If

        'Save Text File
        If IsUpdated(0) Then
            ' When __NeedStringList is False, this section writes nothing. IsUpdated(0) is still
            ' cleared by the reset step at the end of Save.
            If INI.__NeedStringList Then
                ItemEditor.ToolStripStatusLabel1.Text = "Saving propItem.txt.txt"
                SafeDelete("propItem.txt.txt")
                File.AppendAllText("propItem.txt.txt", RubyString & vbNewLine)
                ' ptrStringArray holds key and value in alternating slots, and each pass writes
                ' slot gIdx and slot gIdx+1 as one line. The bound Count - 2 keeps gIdx+1 inside
                ' the list. With Count 6, gIdx takes 0, 2 and 4, giving three lines. With Count 7,
                ' slot 6 has no partner and is not written. With Count 0 or 1, the loop does not
                ' run.
                For gIdx = 0 To ResData.Text.ptrStringArray.Count - 2 Step 2
                    ' gIdx moves in steps of 2, so this fires every 50 pairs. The percentage
                    ' compares the slot index with the slot count: gIdx 500 of 1000 slots shows
                    ' 50%.
                    If (gIdx Mod 100 = 0) Then
                        ItemEditor.ToolStripStatusLabel1.Text = "Saving propItem.txt.txt (" & Math.Round(gIdx / ResData.Text.ptrStringArray.Count * 100) & "%)"
                        Application.DoEvents()
                    End If
                    File.AppendAllText("propItem.txt.txt", ResData.Text.ptrStringArray(gIdx) & vbTab & ResData.Text.ptrStringArray(gIdx + 1) & vbNewLine)
                Next
            End If
            Application.DoEvents()
        End If

        'Save ITEM_ENGLISH.INC
        If IsUpdated(1) Then
            ' The output name is whatever INI.__FileName holds, so the same name is deleted and
            ' then rewritten.
            ItemEditor.ToolStripStatusLabel1.Text = "Saving " & INI.__FileName
            SafeDelete(INI.__FileName)
            File.AppendAllText(INI.__FileName, RubyString & vbNewLine)
            tmpData = Nothing
            ' Every field, including the last, is followed by a tab, so each row ends with a tab
            ' before its newline. The first two columns are ver and then dwID.
            For gIdx = 0 To ItemCount - 1
                ' Empty (removed) slots are skipped without a placeholder row, so a row's position
                ' in the file need not match its array index.
                If Not IsNothing(ResData.Item(gIdx).dwID) Then
                    tmpData &= ResData.Item(gIdx).ver & vbTab
                    tmpData &= ResData.Item(gIdx).dwID & vbTab
                    tmpData &= ResData.Item(gIdx).szName & vbTab
                    tmpData &= ResData.Item(gIdx).dwNum & vbTab
                    tmpData &= ResData.Item(gIdx).dwPackMax & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemKind1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemKind2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemKind3 & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemJob & vbTab
                    tmpData &= ResData.Item(gIdx).bPermanence & vbTab
                    tmpData &= ResData.Item(gIdx).dwUseable & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemSex & vbTab
                    tmpData &= ResData.Item(gIdx).dwCost & vbTab
                    tmpData &= ResData.Item(gIdx).dwEndurance & vbTab
                    tmpData &= ResData.Item(gIdx).nAbrasion & vbTab
                    tmpData &= ResData.Item(gIdx).nMaxRepair & vbTab
                    tmpData &= ResData.Item(gIdx).dwHanded & vbTab
                    tmpData &= ResData.Item(gIdx).dwFlag & vbTab
                    tmpData &= ResData.Item(gIdx).dwParts & vbTab
                    tmpData &= ResData.Item(gIdx).dwPartsub & vbTab
                    tmpData &= ResData.Item(gIdx).bPartFile & vbTab
                    tmpData &= ResData.Item(gIdx).dwExclusive & vbTab
                    tmpData &= ResData.Item(gIdx).dwBasePartsIgnore & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemLV & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemRare & vbTab
                    tmpData &= ResData.Item(gIdx).dwShopAble & vbTab
                    tmpData &= ResData.Item(gIdx).bLog & vbTab
                    tmpData &= ResData.Item(gIdx).bCharged & vbTab
                    tmpData &= ResData.Item(gIdx).dwLinkKindBullet & vbTab
                    tmpData &= ResData.Item(gIdx).dwLinkKind & vbTab
                    tmpData &= ResData.Item(gIdx).dwAbilityMin & vbTab
                    tmpData &= ResData.Item(gIdx).dwAbilityMax & vbTab
                    tmpData &= ResData.Item(gIdx).eItemType & vbTab
                    tmpData &= ResData.Item(gIdx).wItemEAtk & vbTab
                    tmpData &= ResData.Item(gIdx).dwParry & vbTab
                    tmpData &= ResData.Item(gIdx).dwBlockRating & vbTab
                    tmpData &= ResData.Item(gIdx).dwAddSkillMin & vbTab
                    tmpData &= ResData.Item(gIdx).dwAddSkillMax & vbTab
                    tmpData &= ResData.Item(gIdx).dwAtkStyle & vbTab
                    tmpData &= ResData.Item(gIdx).dwWeaponType & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemAtkOrder1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemAtkOrder2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemAtkOrder3 & vbTab
                    tmpData &= ResData.Item(gIdx).dwItemAtkOrder4 & vbTab
                    tmpData &= ResData.Item(gIdx).bContinuousPain & vbTab
                    tmpData &= ResData.Item(gIdx).dwShellQuantity & vbTab
                    tmpData &= ResData.Item(gIdx).dwRecoil & vbTab
                    tmpData &= ResData.Item(gIdx).dwLoadingTime & vbTab
                    tmpData &= ResData.Item(gIdx).nAdjHitRate & vbTab
                    tmpData &= ResData.Item(gIdx).dwAttackSpeed & vbTab
                    tmpData &= ResData.Item(gIdx).dwDmgShift & vbTab
                    tmpData &= ResData.Item(gIdx).dwAttackRange & vbTab
                    tmpData &= ResData.Item(gIdx).dwProbability & vbTab
                    tmpData &= ResData.Item(gIdx).dwDestParam1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwDestParam2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwDestParam3 & vbTab
                    tmpData &= ResData.Item(gIdx).nAdjParamVal1 & vbTab
                    tmpData &= ResData.Item(gIdx).nAdjParamVal2 & vbTab
                    tmpData &= ResData.Item(gIdx).nAdjParamVal3 & vbTab
                    tmpData &= ResData.Item(gIdx).dwChgParamVal1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwChgParamVal2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwChgParamVal3 & vbTab
                    tmpData &= ResData.Item(gIdx).dwdestData1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwdestData2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwdestData3 & vbTab
                    tmpData &= ResData.Item(gIdx).dwactiveskill & vbTab
                    tmpData &= ResData.Item(gIdx).dwactiveskillLv & vbTab
                    tmpData &= ResData.Item(gIdx).dwactiveskillper & vbTab
                    tmpData &= ResData.Item(gIdx).dwReqMp & vbTab
                    tmpData &= ResData.Item(gIdx).dwRepFp & vbTab
                    tmpData &= ResData.Item(gIdx).dwReqDisLV & vbTab
                    tmpData &= ResData.Item(gIdx).dwReSkill1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReSkillLevel1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReSkill2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReSkillLevel2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwSkillReadyType & vbTab
                    tmpData &= ResData.Item(gIdx).dwSkillReady & vbTab
                    tmpData &= ResData.Item(gIdx).dwSkillRange & vbTab
                    tmpData &= ResData.Item(gIdx).dwSfxElemental & vbTab
                    tmpData &= ResData.Item(gIdx).dwSfxObj & vbTab
                    tmpData &= ResData.Item(gIdx).dwSfxObj2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwSfxObj3 & vbTab
                    tmpData &= ResData.Item(gIdx).dwSfxObj4 & vbTab
                    tmpData &= ResData.Item(gIdx).dwSfxObj5 & vbTab
                    tmpData &= ResData.Item(gIdx).dwUseMotion & vbTab
                    tmpData &= ResData.Item(gIdx).dwCircleTime & vbTab
                    tmpData &= ResData.Item(gIdx).dwSkillTime & vbTab
                    tmpData &= ResData.Item(gIdx).dwExeTarget & vbTab
                    tmpData &= ResData.Item(gIdx).dwUseChance & vbTab
                    tmpData &= ResData.Item(gIdx).dwSpellRegion & vbTab
                    tmpData &= ResData.Item(gIdx).dwSpellType & vbTab
                    tmpData &= ResData.Item(gIdx).dwReferStat1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReferStat2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReferTarget1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReferTarget2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReferValue1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReferValue2 & vbTab
                    tmpData &= ResData.Item(gIdx).dwSkillType & vbTab
                    tmpData &= ResData.Item(gIdx).fItemResistElecricity & vbTab
                    tmpData &= ResData.Item(gIdx).fItemResistFire & vbTab
                    tmpData &= ResData.Item(gIdx).fItemResistWind & vbTab
                    tmpData &= ResData.Item(gIdx).fItemResistWater & vbTab
                    tmpData &= ResData.Item(gIdx).fItemResistEarth & vbTab
                    tmpData &= ResData.Item(gIdx).nEvildoing & vbTab
                    tmpData &= ResData.Item(gIdx).dwExpertLV & vbTab
                    tmpData &= ResData.Item(gIdx).ExpertMax & vbTab
                    tmpData &= ResData.Item(gIdx).dwSubDefine & vbTab
                    tmpData &= ResData.Item(gIdx).dwExp & vbTab
                    tmpData &= ResData.Item(gIdx).dwComboStyle & vbTab
                    tmpData &= ResData.Item(gIdx).fFlightSpeed & vbTab
                    tmpData &= ResData.Item(gIdx).fFlightLRAngle & vbTab
                    tmpData &= ResData.Item(gIdx).fFlightTBAngle & vbTab
                    tmpData &= ResData.Item(gIdx).dwFlightLimit & vbTab
                    tmpData &= ResData.Item(gIdx).dwFFuelReMax & vbTab
                    tmpData &= ResData.Item(gIdx).dwAFuelReMax & vbTab
                    tmpData &= ResData.Item(gIdx).dwFuelRe & vbTab
                    tmpData &= ResData.Item(gIdx).dwLimitLevel1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwReflect & vbTab
                    tmpData &= ResData.Item(gIdx).dwSndAttack1 & vbTab
                    tmpData &= ResData.Item(gIdx).dwSndAttack2 & vbTab
                    tmpData &= ResData.Item(gIdx).szIcon & vbTab
                    tmpData &= ResData.Item(gIdx).dwQuestID & vbTab
                    tmpData &= ResData.Item(gIdx).szTextFile & vbTab
                    tmpData &= ResData.Item(gIdx).szComment & vbTab
                    ' The version checks add up and only append trailing columns. Version 16 adds
                    ' eleven after szComment, 17 adds fifteen more, 18 adds nine and 19 adds two. The
                    ' column order here is the file layout, so reordering or dropping a field
                    ' shifts every later column.
                    If (INI.__Version >= 16) Then
                        tmpData &= ResData.Item(gIdx).nMinLimitLevel & vbTab
                        tmpData &= ResData.Item(gIdx).nMaxLimitLevel & vbTab
                        tmpData &= ResData.Item(gIdx).nItemGroup & vbTab
                        tmpData &= ResData.Item(gIdx).nUseLimitGroup & vbTab
                        tmpData &= ResData.Item(gIdx).nMaxDuplication & vbTab
                        tmpData &= ResData.Item(gIdx).nEffectValue & vbTab
                        tmpData &= ResData.Item(gIdx).nTargetMinEnchant & vbTab
                        tmpData &= ResData.Item(gIdx).nTargetMaxEnchant & vbTab
                        tmpData &= ResData.Item(gIdx).bResetBind & vbTab
                        tmpData &= ResData.Item(gIdx).nBindCondition & vbTab
                        tmpData &= ResData.Item(gIdx).nResetBindCondition & vbTab
                    End If

                    If INI.__Version >= 17 Then
                        tmpData &= ResData.Item(gIdx).dwHitActiveSkillId & vbTab
                        tmpData &= ResData.Item(gIdx).dwHitActiveSkillLv & vbTab
                        tmpData &= ResData.Item(gIdx).dwHitActiveSkillProb & vbTab
                        tmpData &= ResData.Item(gIdx).dwHitActiveSkillTarget & vbTab
                        tmpData &= ResData.Item(gIdx).dwDamageActiveSkillId & vbTab
                        tmpData &= ResData.Item(gIdx).dwDamageActiveSkillLv & vbTab
                        tmpData &= ResData.Item(gIdx).dwDamageActiveSkillProb & vbTab
                        tmpData &= ResData.Item(gIdx).dwDamageActiveSkillTarget & vbTab
                        tmpData &= ResData.Item(gIdx).dwEquipActiveSkillId & vbTab
                        tmpData &= ResData.Item(gIdx).dwEquipActiveSkillLv & vbTab
                        tmpData &= ResData.Item(gIdx).dwSmelting & vbTab
                        tmpData &= ResData.Item(gIdx).dwAttsmelting & vbTab
                        tmpData &= ResData.Item(gIdx).dwGemsmelting & vbTab
                        tmpData &= ResData.Item(gIdx).dwPierce & vbTab
                        tmpData &= ResData.Item(gIdx).dwUprouse & vbTab
                    End If
                    If INI.__Version >= 18 Then
                        tmpData &= ResData.Item(gIdx).bAbsoluteTime & vbTab
                        tmpData &= ResData.Item(gIdx).dwItemGrade & vbTab
                        tmpData &= ResData.Item(gIdx).bCanTrade & vbTab
                        tmpData &= ResData.Item(gIdx).dwMainCategory & vbTab
                        tmpData &= ResData.Item(gIdx).dwSubCategory & vbTab
                        tmpData &= ResData.Item(gIdx).bCanHaveServerTransform & vbTab
                        tmpData &= ResData.Item(gIdx).bCanSavePotion & vbTab
                        tmpData &= ResData.Item(gIdx).bCanLooksChange & vbTab
                        tmpData &= ResData.Item(gIdx).blsLooksChangeMaterial & vbTab
                    End If
                    If INI.__Version >= 19 Then
                        tmpData &= ResData.Item(gIdx).dwItemUseCountLimitID & vbTab
                        tmpData &= ResData.Item(gIdx).dwWorldID & vbTab
                    End If

                    ' The newline ends the row only after any version-dependent columns, so a row
                    ' has the same column count for a given INI.__Version.
                    tmpData &= vbNewLine

                    ' This check runs only for occupied slots, so the status may skip a hundred
                    ' mark when that slot is empty. The percentage is gIdx over ItemCount: slot
                    ' 300 of 1200 shows 25%. With ItemCount 0, the loop never runs, so no division
                    ' takes place.
                    If (gIdx Mod 100 = 0) Then
                        ItemEditor.ToolStripStatusLabel1.Text = "Saving " & INI.__FileName & " (" & Math.Round(gIdx / ItemCount * 100) & "%)"
                        Application.DoEvents()
                    End If
                    File.AppendAllText(INI.__FileName, tmpData)
                    tmpData = Nothing
                End If
            Next
            Application.DoEvents()
        End If

        'Save mdlDyna.inc
        If IsUpdated(2) Then
            ItemEditor.ToolStripStatusLabel1.Text = "Saving mdlDyna.inc"
            ' Emptied rather than deleted, so that an empty model list still leaves the file that
            ' the next start reads. mdlDyna.inc gets no header line. Each model entry is written
            ' unchanged as one line.
            File.WriteAllText("mdlDyna.inc", "")
            ' With an empty model list, the loop does not run and the file stays at zero length.
            ' Progress uses the entry index over Count: entry 200 of 800 shows 25%.
            For dwData = 0 To ResData.Text.ptrModelArray.Count - 1
                If (dwData Mod 100 = 0) Then
                    ItemEditor.ToolStripStatusLabel1.Text = "Saving mdlDyna.inc (" & Math.Round(dwData / ResData.Text.ptrModelArray.Count * 100) & "%)"
                    Application.DoEvents()
                End If

                File.AppendAllText("mdlDyna.inc", ResData.Text.ptrModelArray(dwData) & vbNewLine)
            Next
            Application.DoEvents()
            tmpData = Nothing
        End If

        ' Reaching this branch means at least one flag was set. All four flags are then reset,
        ' including those whose sections were skipped, so the next Save reports "Nothing to save!"
        ' until something sets a flag again.
        If (IsUpdated(0) OrElse IsUpdated(1) OrElse IsUpdated(2) OrElse IsUpdated(3)) Then
            For gIdx = 0 To 3
                IsUpdated(gIdx) = False
            Next

            ItemEditor.ToolStripStatusLabel1.Text = "Saved successfully!"
        Else
            ItemEditor.ToolStripStatusLabel1.Text = "Nothing to save!"
        End If
    End Sub

    ''' <summary>
    ''' Removes the file only when it exists, so the next AppendAllText in Save starts from an empty
    ''' file.
    ''' </summary>
    Private Sub SafeDelete(ByVal lpszFile As String)
        If File.Exists(lpszFile) Then File.Delete(lpszFile)
    End Sub

    ''' <summary>
    ''' Ties the Text of the two controls to each other, so editing either one updates the other.
    ''' Run this once per form instance: adding a second binding for the same Text property of a
    ''' control raises an exception.
    ''' </summary>
    Public Sub InitBindings()
        ItemEditor.NUD_ATK_MIN.DataBindings.Add("Text", ItemEditor.TB_TICKET_DURABILITY, "Text")
        ItemEditor.TB_TICKET_DURABILITY.DataBindings.Add("Text", ItemEditor.NUD_ATK_MIN, "Text")
    End Sub
End Module
