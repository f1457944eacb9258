''' <summary>
''' Converts item data between the text stored in the shared ResData tables and the indexes, codes
''' and strings that the editor's controls use. Many members come in Get/Set pairs that must stay
''' inverse: a Get turns stored text into a list or combo index, and its Set turns that index back
''' into text, with "=" standing for an unset value. Id lookups read ResData.Text.ptrStringArray as
''' id/text pairs. Model lines live in ptrModelArray and are split into tokens by the shared
''' Ruby.Scanner, which must be loaded, read until Finished and then unloaded, in that order.
''' GetFlag, SetFlag and SetDST read and write a ComboBox directly, so the box's entries must follow
''' the same order as the index mappings here.
''' </summary>
Module CItem
    ''' <summary>
    ''' Resolves a display name to its id with GetItemIDS, then returns the dwID of the first
    ''' ResData.Item entry whose szName equals that id. When nothing matches, the -1 set at the
    ''' start is returned, converted to the string "-1".
    ''' </summary>
    Public Function GetItemID(ByVal szName As String) As String
        GetItemID = -1

        Dim szId As String = GetItemIDS(szName)

        ' ItemCount bounds the search, not the size of ResData.Item, so entries past ItemCount are
        ' never looked at; with an ItemCount of zero the loop never runs and "-1" comes back.
        For i As Integer = 0 To ItemCount - 1
            If ResData.Item(i).szName = szId Then
                GetItemID = ResData.Item(i).dwID
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Maps shown text back to its id in the string list and is the inverse of GetItemString.
    ''' </summary>
    Public Function GetItemIDS(ByVal Text As String) As String
        ' Text wrapped in double quotes is a literal that serves as its own id. When
        ' INI.__NeedStringList is False no string list is in use. In both cases the input is
        ' returned unchanged.
        If (Text.StartsWith(ControlChars.Quote) AndAlso Text.EndsWith(ControlChars.Quote)) OrElse Not INI.__NeedStringList Then
            Return Text
        End If

        ' ptrStringArray is read as pairs with the id directly before its text, so the id is the
        ' entry just before the first occurrence of Text. A Text that is not in the list is its
        ' own id, as GetItemString shows an id whose text is missing.
        Dim f As Integer = ResData.Text.ptrStringArray.IndexOf(Text)
        If f < 0 Then Return Text
        Return ResData.Text.ptrStringArray(f - 1)
    End Function
    Public Function GetItemString(ByVal IDS As String) As String
        ' These are the same two bypasses as in GetItemIDS, so a quoted literal passes through
        ' both functions unchanged.
        If (IDS.StartsWith(ControlChars.Quote) AndAlso IDS.EndsWith(ControlChars.Quote)) OrElse Not INI.__NeedStringList Then
            Return IDS
        End If

        ' This is the mirror of GetItemIDS: the text is the entry directly after the first
        ' occurrence of the id. An id that is not in the list is shown as it is.
        Dim f As Integer = ResData.Text.ptrStringArray.IndexOf(IDS)
        If f < 0 Then Return IDS
        Return ResData.Text.ptrStringArray(f + 1)
    End Function

    ''' <summary>
    ''' Finds the item with GetItemIndex and compares its dwReferStat1 with the exact text for the
    ''' requested class; for example, Unique matches only "WEAPON_UNIQUE". An index of -1, any other
    ''' stat text, or a Type outside the three enum values all fall through to False.
    ''' </summary>
    Public Function IsType(ByRef ItemString As String, ByVal Type As eWeaponType) As Boolean
        Dim pIndex As Integer = GetItemIndex(ItemString)
        If (pIndex > -1) Then
            Select Case Type
                Case eWeaponType.General
                    If ResData.Item(pIndex).dwReferStat1 = "WEAPON_GENERAL" Then Return True
                Case eWeaponType.Unique
                    If ResData.Item(pIndex).dwReferStat1 = "WEAPON_UNIQUE" Then Return True
                Case eWeaponType.Ultimate
                    If ResData.Item(pIndex).dwReferStat1 = "WEAPON_ULTIMATE" Then Return True
            End Select
        End If
        Return False
    End Function

    ''' <summary>
    ''' These are the three weapon classes that IsType can test, each tied to one dwReferStat1 text
    ''' there.
    ''' </summary>
    Public Enum eWeaponType
        General
        Unique
        Ultimate
    End Enum

    ''' <summary>
    ''' These are the flag codes used by GetFlag and SetFlag. None is written as the "="
    ''' placeholder, and Bind and Soul as the numbers 1 and 4, which become "1" and "4" when SetFlag
    ''' returns them as a String.
    ''' </summary>
    Structure eItemFlag
        Public Const None As String = "="

        Public Const Bind As Integer = 1

        Public Const Soul As Integer = 4
    End Structure

    ''' <summary>
    ''' These are the speed steps as stored numbers. SetItemSpeed writes them exactly and
    ''' GetItemSpeed treats each one as the inclusive upper bound of its step, so they must stay in
    ''' ascending order.
    ''' </summary>
    Structure eItemSpeed
        Public Const VerySlow As Double = 0.03
        Public Const Slow As Double = 0.035
        Public Const Normal As Double = 0.06
        Public Const Fast As Double = 0.07
        Public Const VeryFast As Double = 0.085
    End Structure

    ''' <summary>
    ''' Turns a list index into stored speed text: 0 gives "=", 1 to 4 give VerySlow to Fast, and 5
    ''' or any other index, including a negative one, gives VeryFast. Because each constant equals
    ''' its own bound, GetItemSpeed(SetItemSpeed(n)) returns n for 0 to 5.
    ''' </summary>
    Public Function SetItemSpeed(ByVal Index As Integer) As String
        Dim Speed As String = Nothing

        Select Case Index
            Case 0
                Speed = "="
            Case 1
                Speed = eItemSpeed.VerySlow
            Case 2
                Speed = eItemSpeed.Slow
            Case 3
                Speed = eItemSpeed.Normal
            Case 4
                Speed = eItemSpeed.Fast
            Case Else
                Speed = eItemSpeed.VeryFast
        End Select

        ' Assigning a Double to a String follows the current culture, so where the decimal
        ' separator is a comma, 0.035 becomes "0,035". The Replace turns it into "0.035", so the
        ' stored value always has a point, which Val reads back in any culture.
        Return Speed.Replace(",", ".")
    End Function

    Public Function GetItemSpeed(ByVal dwSpeed As String) As Integer
        ' "=" is what SetItemSpeed writes for index 0, so the unset speed round-trips as 0.
        If dwSpeed = "=" Then
            Return 0
        End If

        ' The stored value is read as SetItemSpeed writes it, with a decimal point in any culture,
        ' and each constant is an inclusive upper bound. So "0.06" gives index 3 (Normal), while
        ' "0.075" gives index 5.
        Dim Sp As Double = Val(dwSpeed)
        If Sp <= eItemSpeed.VerySlow Then
            Return 1
        ElseIf Sp <= eItemSpeed.Slow Then
            Return 2
        ElseIf Sp <= eItemSpeed.Normal Then
            Return 3
        ElseIf Sp <= eItemSpeed.Fast Then
            Return 4
        Else
            Return 5
        End If
    End Function

    ''' <summary>
    ''' Returns one more than the largest number found in the second entry of each pair in
    ''' ptrIdArray. For example, if FilterDigit gives 10 and 3 for two pairs, ItemID goes from 0 to
    ''' 11 and stays 11. An empty list, or a list with a single entry, returns 0.
    ''' </summary>
    Public Function GenItemID() As Integer
        Dim ItemID As Integer = 0

        ' Ending at Count - 2 and stepping by 2 keeps i + 1 in range. With 5 entries, i takes the
        ' values 0 and 2 and reads entries 1 and 3, and the unpaired last entry is skipped.
        For i As Integer = 0 To ResData.Text.ptrIdArray.Count - 2 Step 2
            ' An entry that FilterDigit cannot turn into a number throws. The empty Catch skips
            ' just that pair, so the scan goes on over the rest of the list.
            Try
                ' The <= test means an equal value still moves ItemID past it, so a single stored
                ' id of 0 gives 1 instead of reusing 0.
                If ItemID <= FilterDigit(ResData.Text.ptrIdArray(i + 1)) Then
                    ItemID = FilterDigit(ResData.Text.ptrIdArray(i + 1)) + 1
                End If
            Catch
            End Try
        Next

        Return ItemID
    End Function

    ''' <summary>
    ''' Index n here and GetItemJob's result must stay in step, so that GetItemJob(SetItemJob(n)) =
    ''' n for 1 to 37. Zero, or anything outside that range, writes "=".
    ''' </summary>
    Public Function SetItemJob(ByVal Index As Integer) As String
        Select Case Index
            Case 1
                Return "JOB_VAGRANT"
            Case 2
                Return "JOB_MERCENARY"
            Case 3
                Return "JOB_ASSIST"
            Case 4
                Return "JOB_ACROBAT"
            Case 5
                Return "JOB_MAGICIAN"
            Case 6
                Return "JOB_KNIGHT"
            Case 7
                Return "JOB_BLADE"
            Case 8
                Return "JOB_JESTER"
            Case 9
                Return "JOB_RANGER"
            Case 10
                Return "JOB_RINGMASTER"
            Case 11
                Return "JOB_BILLPOSTER"
            Case 12
                Return "JOB_PSYCHIKEEPER"
            Case 13
                Return "JOB_ELEMENTOR"
            Case 14
                Return "JOB_KNIGHT_MASTER"
            Case 15
                Return "JOB_BLADE_MASTER"
            Case 16
                Return "JOB_JESTER_MASTER"
            Case 17
                Return "JOB_RANGER_MASTER"
            Case 18
                Return "JOB_RINGMASTER_MASTER"
            Case 19
                Return "JOB_BILLPOSTER_MASTER"
            Case 20
                Return "JOB_PSYCHIKEEPER_MASTER"
            Case 21
                Return "JOB_ELEMENTOR_MASTER"
            Case 22
                Return "JOB_KNIGHT_HERO"
            Case 23
                Return "JOB_BLADE_HERO"
            Case 24
                Return "JOB_JESTER_HERO"
            Case 25
                Return "JOB_RANGER_HERO"
            Case 26
                Return "JOB_RINGMASTER_HERO"
            Case 27
                Return "JOB_BILLPOSTER_HERO"
            Case 28
                Return "JOB_PSYCHIKEEPER_HERO"
            Case 29
                Return "JOB_ELEMENTOR_HERO"
            Case 30
                Return "JOB_LORDTEMPLER_HERO"
            Case 31
                Return "JOB_STORMBLADE_HERO"
            Case 32
                Return "JOB_WINDLURKER_HERO"
            Case 33
                Return "JOB_CRACKSHOOTER_HERO"
            Case 34
                Return "JOB_FLORIST_HERO"
            Case 35
                Return "JOB_FORCEMASTER_HERO"
            Case 36
                Return "JOB_MENTALIST_HERO"
            Case 37
                Return "JOB_ELEMENTORLORD_HERO"
            Case Else
                Return "="
        End Select
    End Function

    ''' <summary>
    ''' Unknown or "=" job text maps to 0, which SetItemJob turns back into "=".
    ''' </summary>
    Public Function GetItemJob(ByVal nJob As String) As Integer
        Select Case nJob
            Case "JOB_VAGRANT"
                Return 1
            Case "JOB_MERCENARY"
                Return 2
            Case "JOB_ASSIST"
                Return 3
            Case "JOB_ACROBAT"
                Return 4
            Case "JOB_MAGICIAN"
                Return 5
            Case "JOB_KNIGHT"
                Return 6
            Case "JOB_BLADE"
                Return 7
            Case "JOB_JESTER"
                Return 8
            Case "JOB_RANGER"
                Return 9
            Case "JOB_RINGMASTER"
                Return 10
            Case "JOB_BILLPOSTER"
                Return 11
            Case "JOB_PSYCHIKEEPER"
                Return 12
            Case "JOB_ELEMENTOR"
                Return 13
            Case "JOB_KNIGHT_MASTER"
                Return 14
            Case "JOB_BLADE_MASTER"
                Return 15
            Case "JOB_JESTER_MASTER"
                Return 16
            Case "JOB_RANGER_MASTER"
                Return 17
            Case "JOB_RINGMASTER_MASTER"
                Return 18
            Case "JOB_BILLPOSTER_MASTER"
                Return 19
            Case "JOB_PSYCHIKEEPER_MASTER"
                Return 20
            Case "JOB_ELEMENTOR_MASTER"
                Return 21
            Case "JOB_KNIGHT_HERO"
                Return 22
            Case "JOB_BLADE_HERO"
                Return 23
            Case "JOB_JESTER_HERO"
                Return 24
            Case "JOB_RANGER_HERO"
                Return 25
            Case "JOB_RINGMASTER_HERO"
                Return 26
            Case "JOB_BILLPOSTER_HERO"
                Return 27
            Case "JOB_PSYCHIKEEPER_HERO"
                Return 28
            Case "JOB_ELEMENTOR_HERO"
                Return 29
            Case "JOB_LORDTEMPLER_HERO"
                Return 30
            Case "JOB_STORMBLADE_HERO"
                Return 31
            Case "JOB_WINDLURKER_HERO"
                Return 32
            Case "JOB_CRACKSHOOTER_HERO"
                Return 33
            Case "JOB_FLORIST_HERO"
                Return 34
            Case "JOB_FORCEMASTER_HERO"
                Return 35
            Case "JOB_MENTALIST_HERO"
                Return 36
            Case "JOB_ELEMENTORLORD_HERO"
                Return 37
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Finds the model line for dwID and splits it into tokens with Ruby.Scanner, returning them in
    ''' order with an empty entry added at the end. SetItemModel uses the same search, so both work
    ''' on the same line.
    ''' </summary>
    Public Function GetItemModel(ByVal dwID As String) As ArrayList
        Dim Tokens As New ArrayList

        Dim ModelLine As String = Nothing
        For i As Integer = 0 To ResData.Text.ptrModelArray.Count - 1
            ' The first line that holds dwID as one of its white-space separated tokens is used,
            ' so an id that is only part of another id does not match.
            If Array.IndexOf(Convert.ToString(ResData.Text.ptrModelArray(i)).Split(), dwID) > -1 Then
                ModelLine = ResData.Text.ptrModelArray(i) : Exit For
            End If
        Next

        ' In VB, Nothing compares equal to "", so this one test covers both the case where no line
        ' was found and the case of an empty line.
        If Not ModelLine = "" Then
            ' Calls to the shared scanner happen in a fixed order: LoadText, then GetToken until
            ' Finished, then Unload. Unload is reached only when LoadText returned True.
            If Ruby.Scanner.LoadText(ModelLine) = True Then
                While Not Ruby.Scanner.Finished
                    Tokens.Add(Ruby.Scanner.GetToken)
                End While
                Ruby.Scanner.Unload()
            End If
        End If

        ' An empty entry is always appended, so a missing model or a failed LoadText yields a
        ' one-item list holding "".
        Tokens.Add("")
        Return Tokens
    End Function

    ''' <summary>
    ''' Replaces the first token of the model line that holds dwID with dwModel and writes the
    ''' rebuilt line back into the same slot of ptrModelArray. The other tokens keep their order.
    ''' </summary>
    Public Sub SetItemModel(ByVal dwID As String, ByVal dwModel As String)
        Dim mIndex As Integer = 0

        Dim Tokens As New ArrayList

        Dim ModelLine As String = Nothing
        ' This is the same search as in GetItemModel, so the line changed here is the one
        ' GetItemModel reads. mIndex records where to write it back.
        For i As Integer = 0 To ResData.Text.ptrModelArray.Count - 1
            If Array.IndexOf(Convert.ToString(ResData.Text.ptrModelArray(i)).Split(), dwID) > -1 Then
                ModelLine = ResData.Text.ptrModelArray(i)
                mIndex = i
                Exit For
            End If
        Next

        ' When no line contains dwID, or LoadText fails, ptrModelArray is left untouched.
        If Not ModelLine = "" Then
            ' The scanner is used in the same LoadText, GetToken, Unload order as in GetItemModel.
            If Ruby.Scanner.LoadText(ModelLine) = True Then
                While Not Ruby.Scanner.Finished
                    Tokens.Add(Ruby.Scanner.GetToken)
                End While
                ' ModelLine is cleared so the line can be rebuilt from nothing.
                Ruby.Scanner.Unload() : ModelLine = Nothing

                ' Only token 0 is replaced, and each token is written followed by a tab, so tokens
                ' "a" and "b" become "a<tab>b<tab>". When dwModel is empty, ModelLine stays
                ' Nothing and the matched line is overwritten with Nothing.
                If Not dwModel = "" Then
                    Tokens(0) = dwModel
                    ' The rebuilt line uses tabs whatever separators the original line had. Its
                    ' trailing tab gives an empty last token when the line is split again, so a
                    ' later search for a non-empty id still finds the same tokens.
                    For i As Integer = 0 To Tokens.Count - 1
                        ModelLine &= Tokens(i) & vbTab
                    Next
                End If

                ' The line is written back to the slot found above. mIndex starts at 0, but this
                ' line runs only after a match has set it.
                ResData.Text.ptrModelArray(mIndex) = ModelLine
            End If
        End If
    End Sub

    ' -- Model Functions
    Public Function GetGender(ByVal nSex As String) As Integer
        Select Case nSex
            Case "SEX_MALE"
                Return 0
            Case "SEX_FEMALE"
                Return 1
            Case Else
                Return 2
        End Select
    End Function
    Public Function SetGender(ByVal dwIndex As Integer) As String
        Select Case dwIndex
            Case 0
                Return "SEX_MALE"
            Case 1
                Return "SEX_FEMALE"
            Case Else
                Return "="
        End Select
    End Function

    ''' <summary>
    ''' nShopable is text, but Case 1 compares it as a number, so "1" gives 1 and other numeric
    ''' values give 0.
    ''' </summary>
    Public Function GetShopAble(ByVal nShopable As String) As Integer
        Select Case nShopable
            Case 1
                Return 1
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Index 1 comes back as the string "1"; every other index, including 0, writes the "="
    ''' placeholder.
    ''' </summary>
    Public Function SetShopAble(ByVal dwIndex As Integer) As String
        Select Case dwIndex
            Case 1
                Return 1
            Case Else
                Return "="
        End Select
    End Function

    ''' <summary>
    ''' "=" stands for 0, matching SetInteger, which writes 0 as "=". Any other text goes through
    ''' CInt.
    ''' </summary>
    Public Function GetInteger(ByVal dwValue As String) As Integer
        If dwValue = "=" Then Return 0
        Return CInt(dwValue)
    End Function

    ''' <summary>
    ''' 0 becomes "=" and any other number becomes its decimal text; for example, -5 gives "-5".
    ''' </summary>
    Public Function SetInteger(ByVal dwValue As Integer) As String
        If dwValue = 0 Then Return "="
        Return dwValue
    End Function

    ''' <summary>
    ''' Shows a stored flag in CB. "=", 1 and 4 select list entries 0, 1 and 2, the same order that
    ''' SetFlag reads back. Each mapped case enables the box again, in case an earlier unmapped
    ''' value left it disabled.
    ''' </summary>
    Public Sub GetFlag(ByVal dwFlag As String, ByVal CB As ComboBox)
        Select Case dwFlag
            Case "="
                CB.Enabled = True
                ' Text is assigned after SelectedIndex, but a DropDownList box keeps showing the
                ' list entry, which SetFlag turns back into its code.
                CB.SelectedIndex = 0 : CB.Text = "="
            ' The test value is a String, so Case 1 compares it as a number; "1" and "01" both
            ' select entry 1.
            Case 1
                CB.Enabled = True
                CB.SelectedIndex = 1 : CB.Text = 1
            Case 4
                CB.Enabled = True
                CB.SelectedIndex = 2 : CB.Text = 4
            Case Else
                ' A DropDownList box shows only its own entries, so any other value shows as list
                ' item 0 in either order. The box is disabled so it cannot be changed from the
                ' list, and Tag keeps the value for SetFlag.
                CB.Text = dwFlag
                CB.Tag = dwFlag
                CB.Enabled = False
                CB.SelectedIndex = 0
        End Select
    End Sub

    Public Function SetFlag(ByVal CB As ComboBox) As String
        ' The list entries save as their codes; a value GetFlag could not map (the box is then
        ' disabled) saves unchanged.
        If Not CB.Enabled Then Return CB.Tag
        ' Index 0, or -1 when nothing is selected, saves as None.
        Select Case CB.SelectedIndex
            Case 1
                Return eItemFlag.Bind
            Case 2
                Return eItemFlag.Soul
            Case Else
                Return eItemFlag.None
        End Select
    End Function

    ''' <summary>
    ''' "HD_ONE" gives 1 and "HD_TWO" gives 2; anything else, including "=", gives 0, which
    ''' SetHanded writes back as "=".
    ''' </summary>
    Public Function GetHanded(ByVal dwHanded As String) As Integer
        Select Case dwHanded
            Case "HD_ONE"
                Return 1
            Case "HD_TWO"
                Return 2
            Case Else
                Return 0
        End Select
    End Function

    Public Function SetHanded(ByVal dwIndex As Integer) As String
        Select Case dwIndex
            Case 1
                Return "HD_ONE"
            Case 2
                Return "HD_TWO"
            Case Else
                Return "="
        End Select
    End Function

    ''' <summary>
    ''' Maps a stored DST name to its list index. "DST_NONE" and "=" both give 0, and each other
    ''' known name has its own index from 1 to 122.
    ''' </summary>
    Public Function GetDST(ByVal nDst As String) As Integer
        Select Case nDst
            Case "DST_NONE", "="
                Return 0
            Case "DST_STR"
                Return 1
            Case "DST_DEX"
                Return 2
            Case "DST_INT"
                Return 3
            Case "DST_STA"
                Return 4
            Case "DST_YOY_DMG"
                Return 5
            Case "DST_BOW_DMG"
                Return 6
            Case "DST_CHR_RANGE"
                Return 7
            Case "DST_BLOCK_RANGE"
                Return 8
            Case "DST_CHR_CHANCECRITICAL"
                Return 9
            Case "DST_CHR_BLEEDING"
                Return 10
            Case "DST_SPEED"
                Return 11
            Case "DST_ABILITY_MIN"
                Return 12
            Case "DST_ABILITY_MAX"
                Return 13
            Case "DST_BLOCK_MELEE"
                Return 14
            Case "DST_MASTRY_EARTH"
                Return 15
            Case "DST_STOP_MOVEMENT"
                Return 16
            Case "DST_MASTRY_FIRE"
                Return 17
            Case "DST_MASTRY_WATER"
                Return 18
            Case "DST_MASTRY_ELECTRICITY"
                Return 19
            Case "DST_MASTRY_WIND"
                Return 20
            Case "DST_KNUCKLE_DMG"
                Return 21
            Case "DST_PVP_DMG_RATE"
                Return 22
            Case "DST_ATTACKSPEED"
                Return 23
            Case "DST_SWD_DMG"
                Return 24
            Case "DST_ADJDEF"
                Return 25
            Case "DST_RESIST_MAGIC"
                Return 26
            Case "DST_RESIST_ELECTRICITY"
                Return 27
            Case "DST_REFLECT_DAMAGE"
                Return 28
            Case "DST_RESIST_FIRE"
                Return 29
            Case "DST_RESIST_WIND"
                Return 30
            Case "DST_RESIST_WATER"
                Return 31
            Case "DST_RESIST_EARTH"
                Return 32
            Case "DST_AXE_DMG"
                Return 33
            Case "DST_HP_MAX"
                Return 34
            Case "DST_MP_MAX"
                Return 35
            Case "DST_FP_MAX"
                Return 36
            Case "DST_HP"
                Return 37
            Case "DST_MP"
                Return 38
            Case "DST_FP"
                Return 39
            Case "DST_HP_RECOVERY"
                Return 40
            Case "DST_MP_RECOVERY"
                Return 41
            Case "DST_FP_RECOVERY"
                Return 42
            Case "DST_KILL_HP"
                Return 43
            Case "DST_KILL_MP"
                Return 44
            Case "DST_KILL_FP"
                Return 45
            Case "DST_ADJ_HITRATE"
                Return 46
            Case "DST_CLEARBUFF"
                Return 47
            Case "DST_CHR_STEALHP_IMM"
                Return 48
            Case "DST_ATTACKSPEED_RATE"
                Return 49
            Case "DST_HP_MAX_RATE"
                Return 50
            Case "DST_MP_MAX_RATE"
                Return 51
            Case "DST_FP_MAX_RATE"
                Return 52
            Case "DST_CHR_WEAEATKCHANGE"
                Return 53
            Case "DST_CHR_STEALHP"
                Return 54
            Case "DST_CHR_CHANCESTUN"
                Return 55
            Case "DST_AUTOHP"
                Return 56
            Case "DST_CHR_CHANCEDARK"
                Return 57
            Case "DST_CHR_CHANCEPOISON"
                Return 58
            Case "DST_IMMUNITY"
                Return 59
            Case "DST_ADDMAGIC"
                Return 60
            Case "DST_CHR_DMG"
                Return 61
            Case "DST_CHRSTATE"
                Return 62
            Case "DST_PARRY"
                Return 63
            Case "DST_ATKPOWER_RATE"
                Return 64
            Case "DST_EXPERIENCE"
                Return 65
            Case "DST_JUMPING"
                Return 66
            Case "DST_CHR_CHANCESTEALHP"
                Return 67
            Case "DST_CHR_CHANCEBLEEDING"
                Return 68
            Case "DST_RECOVERY_EXP"
                Return 69
            Case "DST_ADJDEF_RATE"
                Return 70
            Case "DST_MP_DEC_RATE"
                Return 71
            Case "DST_FP_DEC_RATE"
                Return 72
            Case "DST_SPELL_RATE"
                Return 73
            Case "DST_CAST_CRITICAL_RATE"
                Return 74
            Case "DST_CRITICAL_BONUS"
                Return 75
            Case "DST_SKILL_LEVEL"
                Return 76
            Case "DST_MONSTER_DMG"
                Return 77
            Case "DST_PVP_DMG"
                Return 78
            Case "DST_MELEE_STEALHP"
                Return 79
            Case "DST_HEAL"
                Return 80
            Case "DST_ATKPOWER"
                Return 81
            Case "DST_ONEHANDMASTER_DMG"
                Return 82
            Case "DST_TWOHANDMASTER_DMG"
                Return 83
            Case "DST_YOYOMASTER_DMG"
                Return 84
            Case "DST_BOWMASTER_DMG"
                Return 85
            Case "DST_KNUCKLEMASTER_DMG"
                Return 86
            Case "DST_HAWKEYE_RATE"
                Return 87
            Case "DST_RESIST_MAGIC_RATE"
                Return 88
            Case "DST_GIFTBOX"
                Return 89
            Case "DST_RESTPOINT_RATE"
                Return 90
            Case "DST_IGNORE_DMG_PVP"
                Return 91
            Case "DST_PVE_DMG_RATE"
                Return 92
            Case "MAX_ADJPARAMARY"
                Return 93
            Case "DST_GOLD"
                Return 94
            Case "DST_PXP"
                Return 95
            Case "DST_RESIST_ALL"
                Return 96
            Case "DST_STAT_ALLUP"
                Return 97
            Case "DST_HPDMG_UP"
                Return 98
            Case "DST_DEFHITRATE_DOWN"
                Return 99
            Case "DST_CURECHR"
                Return 100
            Case "DST_HP_RECOVERY_RATE"
                Return 101
            Case "DST_MP_RECOVERY_RATE"
                Return 102
            Case "DST_FP_RECOVERY_RATE"
                Return 103
            Case "DST_LOCOMOTION"
                Return 104
            Case "DST_MASTRY_ALL"
                Return 105
            Case "DST_ALL_RECOVERY"
                Return 106
            Case "DST_ALL_RECOVERY_RATE"
                Return 107
            Case "DST_KILL_ALL"
                Return 108
            Case "DST_KILL_HP_RATE"
                Return 109
            Case "DST_KILL_MP_RATE"
                Return 110
            Case "DST_KILL_FP_RATE"
                Return 111
            Case "DST_KILL_ALL_RATE"
                Return 112
            Case "DST_ALL_DEC_RATE"
                Return 113
            Case "DST_FORCE_DAMAGE_MAX_HP_RATE"
                Return 114
            Case "DST_FORCE_DAMAGE_SAFE_HP_RATE"
                Return 115
            Case "DST_FORCE_DAMAGE_VALUE"
                Return 116
            Case "DST_HEAL_HP_RATE"
                Return 117
            Case "DST_HEAL_MP_RATE"
                Return 118
            Case "DST_HEAL_FP_RATE"
                Return 119
            Case "DST_HEAL_HP_VALUE"
                Return 120
            Case "DST_HEAL_MP_VALUE"
                Return 121
            Case "DST_HEAL_FP_VALUE"
                Return 122

            Case Else
                ' An unknown name is reported and then shown as index 0. If the form is saved
                ' afterwards, SetDST writes "=" for it, and the unknown value is lost from the
                ' record.
                MessageBox.Show("Unknown DST: '" & nDst & "'. Set '" & nDst & "' to 'None'.", "Ruby", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Index 0 writes "=", and any other index writes the box's own text. For a name to survive a
    ''' load and a save, the entry at index n must read as the name that GetDST maps to n. A stored
    ''' "DST_NONE" is saved back as "=".
    ''' </summary>
    Public Function SetDST(ByVal CB As ComboBox) As String
        Select Case CB.SelectedIndex
            Case 0
                Return "="
            Case Else
                Return CB.Text
        End Select
    End Function

End Module
