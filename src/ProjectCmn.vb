' Loads the item, ticket, string, model and define tables into module-level state and moves one
' item at a time between that state and the ItemEditor form. The Load routines each open a file
' through Scanner and append records to the Item and Ticket arrays or to the flat lists in Text.
' GetID and GetDefine translate between define names and numbers in those lists. GetItem fills the
' form from one item, and SetItem records which groups of fields changed in IsUpdated before it
' writes the form back. Any missing file or unresolved define shows an error box and ends the
' program.
Imports Ruby
Module ProjectCmn
 ''' <summary>
 ''' Number of records LoadInc has placed in Item. The next record is written at this index, and
 ''' every item loop runs from 0 to ItemCount - 1.
 ''' </summary>
 Public ItemCount As Integer = 0
 ''' <summary>
 ''' Number of records LoadTicket has placed in Ticket, used the same way as ItemCount.
 ''' </summary>
 Public TicketCount As Integer = 0
 ''' <summary>
 ''' Change flags set by SetItem through EditCheck. Index 0 covers name and description, 1 the item
 ''' fields, 2 the model and 3 the ticket. Nothing in this module clears them, so a flag stays set
 ''' for later SetItem calls.
 ''' </summary>
 Public IsUpdated() As Boolean = {False, False, False, False}

#Region "Scanner"
 ''' <summary>
 ''' Each ticket record is five tokens: a ticket ID, a map define, then X, Y and Z. The define is
 ''' resolved to a map number through Text.ptrMapArray, so the map table must be loaded first.
 ''' </summary>
 Public Sub LoadTicket(lpszFile As String)
  If Scanner.Load(lpszFile) = False Then
   MessageBox.Show("Could not find " & lpszFile, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
   End
  End If

  Do While Scanner.Finished = False
   ' An empty ID token ends the file before a partial record is stored.
   Ticket(TicketCount).dwID = Scanner.GetToken()

   If Scanner.Token = "" Then Exit Do

   Ticket(TicketCount).dwMapString = Scanner.GetToken()
   Ticket(TicketCount).dwMapID = GetID(Scanner.Token, Text.ptrMapArray, "-1")
   Ticket(TicketCount).posX = Scanner.GetToken()
   Ticket(TicketCount).posY = Scanner.GetToken()
   Ticket(TicketCount).posZ = Scanner.GetToken()

   ' GetID returns its "-1" default when the define is not in the map table, and that stops the
   ' program with the record's index in the message.
   If Ticket(TicketCount).dwMapID = -1 Then
    MessageBox.Show("Could not find (" & TicketCount & ") " & Ticket(TicketCount).dwMapString, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End
   End If
   TicketCount += 1
   ' Advances Scanner past the rest of the record before the next ID is read; its token is not
   ' used here.
   Scanner.GetLastFull()
   Application.DoEvents()
  Loop
 End Sub

 ''' <summary>
 ''' Builds a flat list of define names and values, for example {"WI_A", "1", "WI_B", "2"}. GetID
 ''' reads a value at i + 1 and GetDefine reads a name at i - 1, and both rely on this pairing.
 ''' </summary>
 Public Sub LoadHeader(lpszFile As String, ByRef Header As ArrayList, Prefix As String)
  If Scanner.Load(lpszFile) = False Then
   MessageBox.Show("Could not find " & lpszFile, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
   End
  End If

  Header = New ArrayList
  ' Tokens before the first one starting with Prefix are discarded, and that token becomes the
  ' first name.
  Do
   Scanner.GetToken()
  Loop Until Scanner.Token.StartsWith(Prefix)
  Do While Scanner.Finished = False
   ' Skips the "#define" keyword so that only the name is added. A value token reaches the Add
   ' below as the next list entry. Example: "#define WI_A 1 #define WI_B 2 #endif" gives WI_A, 1,
   ' WI_B, 2.
   If Scanner.Token = "#define" Then
    Scanner.GetToken()
   End If
   Header.Add(Scanner.Token)
   Scanner.GetToken()
   ' "#endif" ends the list. Setting Finished keeps later checks of the scanner state consistent
   ' with the early exit.
   If Scanner.Token = "#endif" Then
    Scanner.Finished = True
    Exit Do
   End If
  Loop
 End Sub

 ''' <summary>
 ''' Reads one item per record in a fixed column order. The first token is stored as ver, and an
 ''' empty one ends the file. The columns must stay in this exact order, because each GetToken call
 ''' takes the next token whatever it holds.
 ''' </summary>
 Public Sub LoadInc(lpszFile As String)
  If Scanner.Load(lpszFile) = False Then
   MessageBox.Show("Could not find " & lpszFile, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
   End
  End If

  Do While Scanner.Finished = False
   Item(ItemCount).ver = Scanner.GetToken()
   If Scanner.Token = "" Then Exit Do

   Item(ItemCount).dwID = Scanner.GetToken()

   ' Resolves the item define through Text.ptrIdArray, so the ID table must already be loaded. A
   ' miss leaves "-1", which is checked once the whole record has been read.
   Item(ItemCount).dwID_Number = GetID(Scanner.Token, Text.ptrIdArray, "-1")
   Item(ItemCount).szName = Scanner.GetToken()
   Item(ItemCount).dwNum = Scanner.GetToken()
   Item(ItemCount).dwPackMax = Scanner.GetToken()
   Item(ItemCount).dwItemKind1 = Scanner.GetToken()
   Item(ItemCount).dwItemKind2 = Scanner.GetToken()
   Item(ItemCount).dwItemKind3 = Scanner.GetToken()
   Item(ItemCount).dwItemJob = Scanner.GetToken()
   Item(ItemCount).bPermanence = Scanner.GetToken()
   Item(ItemCount).dwUseable = Scanner.GetToken()
   Item(ItemCount).dwItemSex = Scanner.GetToken()
   Item(ItemCount).dwCost = Scanner.GetToken()
   Item(ItemCount).dwEndurance = Scanner.GetToken()
   Item(ItemCount).nAbrasion = Scanner.GetToken()
   Item(ItemCount).nMaxRepair = Scanner.GetToken()
   Item(ItemCount).dwHanded = Scanner.GetToken()
   Item(ItemCount).dwFlag = Scanner.GetToken()
   Item(ItemCount).dwParts = Scanner.GetToken()
   Item(ItemCount).dwPartsub = Scanner.GetToken()
   Item(ItemCount).bPartFile = Scanner.GetToken()
   Item(ItemCount).dwExclusive = Scanner.GetToken()
   Item(ItemCount).dwBasePartsIgnore = Scanner.GetToken()
   Item(ItemCount).dwItemLV = Scanner.GetToken()
   Item(ItemCount).dwItemRare = Scanner.GetToken()
   Item(ItemCount).dwShopAble = Scanner.GetToken()
   Item(ItemCount).bLog = Scanner.GetToken()
   Item(ItemCount).bCharged = Scanner.GetToken()
   Item(ItemCount).dwLinkKindBullet = Scanner.GetToken()
   Item(ItemCount).dwLinkKind = Scanner.GetToken()
   Item(ItemCount).dwAbilityMin = Scanner.GetToken()
   Item(ItemCount).dwAbilityMax = Scanner.GetToken()
   Item(ItemCount).eItemType = Scanner.GetToken()
   Item(ItemCount).wItemEAtk = Scanner.GetToken()
   Item(ItemCount).dwParry = Scanner.GetToken()
   Item(ItemCount).dwBlockRating = Scanner.GetToken()
   Item(ItemCount).dwAddSkillMin = Scanner.GetToken()
   Item(ItemCount).dwAddSkillMax = Scanner.GetToken()
   Item(ItemCount).dwAtkStyle = Scanner.GetToken()
   Item(ItemCount).dwWeaponType = Scanner.GetToken()
   Item(ItemCount).dwItemAtkOrder1 = Scanner.GetToken()
   Item(ItemCount).dwItemAtkOrder2 = Scanner.GetToken()
   Item(ItemCount).dwItemAtkOrder3 = Scanner.GetToken()
   Item(ItemCount).dwItemAtkOrder4 = Scanner.GetToken()
   Item(ItemCount).bContinuousPain = Scanner.GetToken()
   Item(ItemCount).dwShellQuantity = Scanner.GetToken()
   Item(ItemCount).dwRecoil = Scanner.GetToken()
   Item(ItemCount).dwLoadingTime = Scanner.GetToken()
   Item(ItemCount).nAdjHitRate = Scanner.GetToken()
   Item(ItemCount).dwAttackSpeed = Scanner.GetToken()
   Item(ItemCount).dwDmgShift = Scanner.GetToken()
   Item(ItemCount).dwAttackRange = Scanner.GetToken()
   Item(ItemCount).dwProbability = Scanner.GetToken()
   Item(ItemCount).dwDestParam1 = Scanner.GetToken()
   Item(ItemCount).dwDestParam2 = Scanner.GetToken()
   Item(ItemCount).dwDestParam3 = Scanner.GetToken()
   Item(ItemCount).nAdjParamVal1 = Scanner.GetToken()
   Item(ItemCount).nAdjParamVal2 = Scanner.GetToken()
   Item(ItemCount).nAdjParamVal3 = Scanner.GetToken()
   Item(ItemCount).dwChgParamVal1 = Scanner.GetToken()
   Item(ItemCount).dwChgParamVal2 = Scanner.GetToken()
   Item(ItemCount).dwChgParamVal3 = Scanner.GetToken()
   Item(ItemCount).dwdestData1 = Scanner.GetToken()
   Item(ItemCount).dwdestData2 = Scanner.GetToken()
   Item(ItemCount).dwdestData3 = Scanner.GetToken()
   Item(ItemCount).dwactiveskill = Scanner.GetToken()
   Item(ItemCount).dwactiveskillLv = Scanner.GetToken()
   Item(ItemCount).dwactiveskillper = Scanner.GetToken()
   Item(ItemCount).dwReqMp = Scanner.GetToken()
   Item(ItemCount).dwRepFp = Scanner.GetToken()
   Item(ItemCount).dwReqDisLV = Scanner.GetToken()
   Item(ItemCount).dwReSkill1 = Scanner.GetToken()
   Item(ItemCount).dwReSkillLevel1 = Scanner.GetToken()
   Item(ItemCount).dwReSkill2 = Scanner.GetToken()
   Item(ItemCount).dwReSkillLevel2 = Scanner.GetToken()
   Item(ItemCount).dwSkillReadyType = Scanner.GetToken()
   Item(ItemCount).dwSkillReady = Scanner.GetToken()
   Item(ItemCount).dwSkillRange = Scanner.GetToken()
   Item(ItemCount).dwSfxElemental = Scanner.GetToken()
   Item(ItemCount).dwSfxObj = Scanner.GetToken()
   Item(ItemCount).dwSfxObj2 = Scanner.GetToken()
   Item(ItemCount).dwSfxObj3 = Scanner.GetToken()
   Item(ItemCount).dwSfxObj4 = Scanner.GetToken()
   Item(ItemCount).dwSfxObj5 = Scanner.GetToken()
   Item(ItemCount).dwUseMotion = Scanner.GetToken()
   Item(ItemCount).dwCircleTime = Scanner.GetToken()
   Item(ItemCount).dwSkillTime = Scanner.GetToken()
   Item(ItemCount).dwExeTarget = Scanner.GetToken()
   Item(ItemCount).dwUseChance = Scanner.GetToken()
   Item(ItemCount).dwSpellRegion = Scanner.GetToken()
   Item(ItemCount).dwSpellType = Scanner.GetToken()
   Item(ItemCount).dwReferStat1 = Scanner.GetToken()
   Item(ItemCount).dwReferStat2 = Scanner.GetToken()
   Item(ItemCount).dwReferTarget1 = Scanner.GetToken()
   Item(ItemCount).dwReferTarget2 = Scanner.GetToken()
   Item(ItemCount).dwReferValue1 = Scanner.GetToken()
   Item(ItemCount).dwReferValue2 = Scanner.GetToken()
   Item(ItemCount).dwSkillType = Scanner.GetToken()
   Item(ItemCount).fItemResistElecricity = Scanner.GetToken()
   Item(ItemCount).fItemResistFire = Scanner.GetToken()
   Item(ItemCount).fItemResistWind = Scanner.GetToken()
   Item(ItemCount).fItemResistWater = Scanner.GetToken()
   Item(ItemCount).fItemResistEarth = Scanner.GetToken()
   Item(ItemCount).nEvildoing = Scanner.GetToken()
   Item(ItemCount).dwExpertLV = Scanner.GetToken()
   Item(ItemCount).ExpertMax = Scanner.GetToken()
   Item(ItemCount).dwSubDefine = Scanner.GetToken()
   Item(ItemCount).dwExp = Scanner.GetToken()
   Item(ItemCount).dwComboStyle = Scanner.GetToken()
   Item(ItemCount).fFlightSpeed = Scanner.GetToken()
   Item(ItemCount).fFlightLRAngle = Scanner.GetToken()
   Item(ItemCount).fFlightTBAngle = Scanner.GetToken()
   Item(ItemCount).dwFlightLimit = Scanner.GetToken()
   Item(ItemCount).dwFFuelReMax = Scanner.GetToken()
   Item(ItemCount).dwAFuelReMax = Scanner.GetToken()
   Item(ItemCount).dwFuelRe = Scanner.GetToken()
   Item(ItemCount).dwLimitLevel1 = Scanner.GetToken()
   Item(ItemCount).dwReflect = Scanner.GetToken()
   Item(ItemCount).dwSndAttack1 = Scanner.GetToken()
   Item(ItemCount).dwSndAttack2 = Scanner.GetToken()
   Item(ItemCount).szIcon = Scanner.GetToken()
   Item(ItemCount).dwQuestID = Scanner.GetToken()
   Item(ItemCount).szTextFile = Scanner.GetToken()
   Item(ItemCount).szComment = Scanner.GetToken()
   ' The version blocks add to each other. With __Version = 18, the fields of the 16, 17 and 18
   ' blocks are read, 35 tokens more than version 15, and the two version 19 fields stay unread.
   If __Version >= 16 Then
    Item(ItemCount).nMinLimitLevel = Scanner.GetToken()
    Item(ItemCount).nMaxLimitLevel = Scanner.GetToken()
    Item(ItemCount).nItemGroup = Scanner.GetToken()
    Item(ItemCount).nUseLimitGroup = Scanner.GetToken()
    Item(ItemCount).nMaxDuplication = Scanner.GetToken()
    Item(ItemCount).nEffectValue = Scanner.GetToken()
    Item(ItemCount).nTargetMinEnchant = Scanner.GetToken()
    Item(ItemCount).nTargetMaxEnchant = Scanner.GetToken()
    Item(ItemCount).bResetBind = Scanner.GetToken()
    Item(ItemCount).nBindCondition = Scanner.GetToken()
    Item(ItemCount).nResetBindCondition = Scanner.GetToken()
   End If

   If __Version >= 17 Then
    Item(ItemCount).dwHitActiveSkillId = Scanner.GetToken()
    Item(ItemCount).dwHitActiveSkillLv = Scanner.GetToken()
    Item(ItemCount).dwHitActiveSkillProb = Scanner.GetToken()
    Item(ItemCount).dwHitActiveSkillTarget = Scanner.GetToken()
    Item(ItemCount).dwDamageActiveSkillId = Scanner.GetToken()
    Item(ItemCount).dwDamageActiveSkillLv = Scanner.GetToken()
    Item(ItemCount).dwDamageActiveSkillProb = Scanner.GetToken()
    Item(ItemCount).dwDamageActiveSkillTarget = Scanner.GetToken()
    Item(ItemCount).dwEquipActiveSkillId = Scanner.GetToken()
    Item(ItemCount).dwEquipActiveSkillLv = Scanner.GetToken()
    Item(ItemCount).dwSmelting = Scanner.GetToken()
    Item(ItemCount).dwAttsmelting = Scanner.GetToken()
    Item(ItemCount).dwGemsmelting = Scanner.GetToken()
    Item(ItemCount).dwPierce = Scanner.GetToken()
    Item(ItemCount).dwUprouse = Scanner.GetToken()
   End If

   If __Version >= 18 Then
    Item(ItemCount).bAbsoluteTime = Scanner.GetToken()
    Item(ItemCount).dwItemGrade = Scanner.GetToken()
    Item(ItemCount).bCanTrade = Scanner.GetToken()
    Item(ItemCount).dwMainCategory = Scanner.GetToken()
    Item(ItemCount).dwSubCategory = Scanner.GetToken()
    Item(ItemCount).bCanHaveServerTransform = Scanner.GetToken()
    Item(ItemCount).bCanSavePotion = Scanner.GetToken()
    Item(ItemCount).bCanLooksChange = Scanner.GetToken()
    Item(ItemCount).blsLooksChangeMaterial = Scanner.GetToken()
   End If

   If __Version >= 19 Then
    Item(ItemCount).dwItemUseCountLimitID = Scanner.GetToken()
    Item(ItemCount).dwWorldID = Scanner.GetToken()
   End If

   ' The check comes after all the columns are read, so the message can name the unresolved define
   ' along with the record index.
   If Item(ItemCount).dwID_Number = -1 Then
    MessageBox.Show("Could not find (" & ItemCount & ") " & Item(ItemCount).dwID, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End
   End If
   ItemCount += 1
   Scanner.GetLastFull()
   Application.DoEvents()
  Loop
 End Sub

 ''' <summary>
 ''' Fills Text.ptrStringArray with key and text pairs. The key comes from GetToken, and the text is
 ''' the rest of the line taken by GetLastFull. SetAt depends on this pairing when it overwrites the
 ''' text after a key.
 ''' </summary>
 Public Sub LoadString(lpszFile As String)
  If Scanner.Load(lpszFile) = False Then
   MessageBox.Show("Could not find " & lpszFile, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
   End
  End If

  Text.ptrStringArray = New ArrayList
  Scanner.GetToken()
  Do Until Scanner.Finished = True
   ' IndexOf returns 0 only when the token begins with "IDS". Any other token is skipped once, so
   ' one stray token before a key is passed over.
   If Scanner.Token.IndexOf("IDS", 0) <> 0 Then Scanner.GetToken()
   Text.ptrStringArray.Add(Scanner.Token)
   Scanner.GetLastFull()
   Text.ptrStringArray.Add(Scanner.Token)
   ' Reads the key for the next pair ahead of the loop test, so the loop ends as soon as Scanner
   ' finishes.
   Scanner.GetToken()
   Application.DoEvents()
  Loop
 End Sub

 ''' <summary>
 ''' Each entry is one GetLastFull result, so the list holds one token per line in file order.
 ''' </summary>
 Public Sub LoadModel(lpszFile As String)
  If Scanner.Load(lpszFile) = False Then
   MessageBox.Show("Could not find " & lpszFile, "Ruby - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
   End
  End If

  Text.ptrModelArray = New ArrayList
  Do Until Scanner.Finished = True
   Scanner.GetLastFull()
   Text.ptrModelArray.Add(Scanner.Token)
   Application.DoEvents()
  Loop
 End Sub
#End Region
 ''' <summary>
 ''' Adds one list row per item whose display string is not empty, so list rows and item indices can
 ''' differ. GetItemIndex maps a display name back to an item.
 ''' </summary>
 Public Sub AddItems()
  Dim xItem As String = Nothing
  For i As Integer = 0 To ItemCount - 1
   xItem = GetItemString(Item(i).szName)
   If xItem <> "" Then
    ItemEditor.ListView1.Items.Add(xItem)
    ParseListItem(xItem)
   End If
   ' The UI is pumped at i = 0, 100, 200 and so on, to keep the form responsive during long loads.
   If i Mod 100 = 0 Then Application.DoEvents()
  Next
 End Sub

 ''' <summary>
 ''' Colours the most recently added list row, so it must be called right after the Add in AddItems.
 ''' The rules are tested in order and only the first match applies. Each __Clr switch turns its
 ''' rule off, so the row can still match a later rule.
 ''' </summary>
 Private Sub ParseListItem(ByRef ItemString As String)
  ' Example: "Plate Set (M)" turns green when __Clr(0) is set. With __Clr(0) off it can only match
  ' the second rule, because the third and fourth rules require "Set" to be absent.
  If __Clr(0) AndAlso ItemString.Contains("Set") = True AndAlso (ItemString.Contains("(M)") OrElse ItemString.Contains("(F)")) Then
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).ForeColor = Color.White
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).BackColor = Color.Green
  ElseIf __Clr(1) AndAlso (ItemString.EndsWith("@") OrElse IsType(ItemString, CItem.eWeaponType.Ultimate)) Then
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).ForeColor = Color.White
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).BackColor = Color.DarkViolet
  ElseIf __Clr(2) AndAlso ItemString.Contains("Set") = False AndAlso ItemString.Contains("(M)") = True Then
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).ForeColor = Color.White
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).BackColor = Color.DeepSkyBlue
  ElseIf __Clr(3) AndAlso ItemString.Contains("Set") = False AndAlso ItemString.Contains("(F)") = True Then
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).ForeColor = Color.White
   ItemEditor.ListView1.Items(ItemEditor.ListView1.Items.Count - 1).BackColor = Color.DeepPink
  End If
 End Sub

 ''' <summary>
 ''' The search goes through every entry in the list, names and values alike, and returns the entry
 ''' after the first match, passed through FilterDigit. "=" stands for an unset define and returns
 ''' the default value directly.
 ''' </summary>
 Public Function GetID(define As String, ByRef ptrArray As ArrayList, Optional default_value As String = "-1") As String
  If define = "=" Then Return default_value
  For i As Integer = 0 To ptrArray.Count - 1
   If define = ptrArray(i) Then
    Return FilterDigit(ptrArray(i + 1))
   End If
  Next
  Return default_value
 End Function

 ''' <summary>
 ''' Reverse lookup: it finds the ID among the entries and returns the entry before it. That entry
 ''' is only accepted if it starts with StartsWith, otherwise the search goes on, and an empty
 ''' prefix accepts any entry. "=" is passed through unchanged, matching the "=" default GetItem
 ''' shows for an unknown weapon type.
 ''' </summary>
 Public Function GetDefine(ID As String, ByRef ptrArray As ArrayList, Optional default_value As String = "5001", Optional StartsWith As String = "") As String
  If ID = "=" Then Return ID

  For i As Integer = 0 To ptrArray.Count - 1
   If ID = ptrArray(i) Then
    If ptrArray(i - 1).ToString.StartsWith(StartsWith) Then
     Return ptrArray(i - 1)
    End If
   End If
  Next
  Return default_value
 End Function

 ''' <summary>
 ''' This overwrites the text stored right after the key IDS. A key that is not in the list
 ''' changes nothing.
 ''' </summary>
 Public Sub SetAt(ByRef ptrArray As ArrayList, IDS As String, Text As String)
  ' IndexOf finds the first match, so with duplicate keys only the first key's text changes.
  Dim f As Integer = ptrArray.IndexOf(IDS)
  If f > -1 Then ptrArray(f + 1) = Text
 End Sub

 ''' <summary>
 ''' Returns {ID, map number, map define, X, Y, Z}. All six are "0" when no ticket matches. The loop
 ''' does not stop at a match, so the last ticket with that ID wins.
 ''' </summary>
 Public Function GetTicket(TicketID As String) As Array
  Dim xTicket(5) As String
  xTicket(0) = 0
  xTicket(1) = 0
  xTicket(2) = 0
  xTicket(3) = 0
  xTicket(4) = 0
  xTicket(5) = 0
  For i As Integer = 0 To TicketCount - 1
   If TicketID = Ticket(i).dwID Then
    With Ticket(i)
     xTicket(0) = .dwID
     xTicket(1) = .dwMapID
     xTicket(2) = .dwMapString
     xTicket(3) = .posX
     xTicket(4) = .posY
     xTicket(5) = .posZ
    End With
   End If
  Next
  Return xTicket
 End Function

 ''' <summary>
 ''' Takes the same six-slot order that GetTicket returns. Every ticket with a matching ID is
 ''' overwritten, and nothing is added when none matches.
 ''' </summary>
 Public Sub SetTicket(Info As String())
  For i As Integer = 0 To TicketCount - 1
   If Info(0) = Ticket(i).dwID Then
    With Ticket(i)
     .dwID = Info(0)
     .dwMapID = Info(1)
     .dwMapString = Info(2)
     .posX = Info(3)
     .posY = Info(4)
     .posZ = Info(5)
    End With
   End If
  Next
 End Sub

 ''' <summary>
 ''' The display name is turned into its string key with GetItemIDS and compared with szName, so
 ''' this finds the first item whose key matches. It returns -1 when none does.
 ''' </summary>
 Public Function GetItemIndex(szName As String) As Integer
  Dim ItemString As String = GetItemIDS(szName)

  For i As Integer = 0 To ItemCount - 1
   If Item(i).szName = ItemString Then Return i
  Next
  Return -1
 End Function

 ''' <summary>
 ''' Same as GetItemIndex but for tickets: the name is turned into an item ID with GetItemID and
 ''' compared with each ticket's dwID.
 ''' </summary>
 Public Function GetTicketIndex(szName As String) As Integer
  Dim ID As String = GetItemID(szName)

  For i As Integer = 0 To TicketCount - 1
   If Ticket(i).dwID = ID Then Return i
  Next
  Return -1
 End Function

 ''' <summary>
 ''' Only ever sets the flag to true, so a later unchanged field cannot clear a change found
 ''' earlier.
 ''' </summary>
 Private Sub EditCheck(dwIndex As Integer, str1 As String, str2 As String)
  If str1 <> str2 Then IsUpdated(dwIndex) = True
 End Sub

 ''' <summary>
 ''' Copies one item into the form. The converters (GetInteger, GetItemJob and the like) turn the
 ''' raw tokens into control values. Icon, keyword and model are shown with every quote character
 ''' removed.
 ''' </summary>
 Public Sub GetItem(Index As Integer)
  With ItemEditor
   .TB_ID.Text = Item(Index).dwID_Number
   .TB_Name.Text = GetItemString(Item(Index).szName)
   .TB_Description.Text = GetItemString(Item(Index).szComment)
   .NUD_LEVEL.Value = GetInteger(Item(Index).dwLimitLevel1)
   .NUD_PRICE.Value = GetInteger(Item(Index).dwCost)
   .CB_JOB.SelectedIndex = GetItemJob(Item(Index).dwItemJob)
   .CB_GENDER.SelectedIndex = GetGender(Item(Index).dwItemSex)
   .CB_SHOPABLE.SelectedIndex = GetShopAble(Item(Index).dwShopAble)
   .NUD_RARITY.Value = GetInteger(Item(Index).dwItemRare)
   .NUD_MAXPACK.Value = GetInteger(Item(Index).dwPackMax)
   GetFlag(Item(Index).dwFlag, .CB_FLAG)
   .TB_ICON.Text = Item(Index).szIcon.ToString.Replace("""", "")
   .TB_MODEL.Text = GetItemModel(Item(Index).dwID)(0).ToString.Replace("""", "")
   .NUD_ATK_MIN.Value = GetInteger(Item(Index).dwAbilityMin)
   .NUD_ATK_MAX.Value = GetInteger(Item(Index).dwAbilityMax)
   .CB_ATKSPEED.SelectedIndex = GetItemSpeed(Item(Index).dwAttackSpeed)
   .CB_HANDED.SelectedIndex = GetHanded(Item(Index).dwHanded)
   .CB_DST_EFFECT1.SelectedIndex = GetDST(Item(Index).dwDestParam1)
   .CB_DST_EFFECT2.SelectedIndex = GetDST(Item(Index).dwDestParam2)
   .CB_DST_EFFECT3.SelectedIndex = GetDST(Item(Index).dwDestParam3)
   .NUD_DST_VALUE1.Value = GetInteger(Item(Index).nAdjParamVal1)
   .NUD_DST_VALUE2.Value = GetInteger(Item(Index).nAdjParamVal2)
   .NUD_DST_VALUE3.Value = GetInteger(Item(Index).nAdjParamVal3)
   ' Shows the weapon type as a map number. A weapon type with no map define shows as "=", which
   ' SetItem checks for on the way back.
   .TB_BLINKWING_ID.Text = GetID(Item(Index).dwWeaponType, Text.ptrMapArray, "=")
   .TB_BLINKWING_X.Text = Item(Index).dwItemAtkOrder1
   .TB_BLINKWING_Y.Text = Item(Index).dwItemAtkOrder2
   .TB_BLINKWING_Z.Text = Item(Index).dwItemAtkOrder3
   .TB_BLINKWING_READY.Text = Item(Index).dwSkillReadyType
   .TB_BLINKWING_KEYWORD.Text = Item(Index).szTextFile.ToString.Replace("""", "")
   ' Each of these calls runs the full ticket search again. An item with no ticket shows "0" in
   ' every box.
   .TB_TICKET_ID.Text = GetTicket(Item(Index).dwID)(1)
   .TB_TICKET_X.Text = GetTicket(Item(Index).dwID)(3)
   .TB_TICKET_Y.Text = GetTicket(Item(Index).dwID)(4)
   .TB_TICKET_Z.Text = GetTicket(Item(Index).dwID)(5)
   .TB_TICKET_DURABILITY.Text = Item(Index).dwAbilityMin
  End With
 End Sub

 ''' <summary>
 ''' Every EditCheck comparison runs before the matching field is written. Moving the writes first
 ''' would make each comparison see equal values, and no IsUpdated flag would ever be set.
 ''' </summary>
 Public Sub SetItem(Index As Integer)
  ' In string-list mode, szName and szComment hold string keys, so the displayed text is compared
  ' and later written into the string table. Otherwise the fields hold the text itself.
  If __NeedStringList Then
   EditCheck(0, GetItemString(Item(Index).szName), ItemEditor.TB_Name.Text)
   EditCheck(0, GetItemString(Item(Index).szComment), ItemEditor.TB_Description.Text)
  Else
   EditCheck(0, Item(Index).szName, ItemEditor.TB_Name.Text)
   EditCheck(0, Item(Index).szComment, ItemEditor.TB_Description.Text)
  End If

  ' A weapon type that is no map define shows as "=" in the map ID box, and is kept while the box
  ' still shows what GetItem put there.
  Dim WeaponType As String = Item(Index).dwWeaponType
  ' Example: if GetItem showed "=" and the box still shows "=", the stored weapon type is kept. If
  ' the user typed "3", the first define with value 3 that starts with "WI_" replaces it, or "="
  ' if there is none.
  If ItemEditor.TB_BLINKWING_ID.Text <> GetID(WeaponType, Text.ptrMapArray, "=") Then WeaponType = GetDefine(ItemEditor.TB_BLINKWING_ID.Text, Text.ptrMapArray, "=", "WI_")

  With ItemEditor
   EditCheck(1, Item(Index).dwLimitLevel1, SetInteger(.NUD_LEVEL.Value))
   EditCheck(1, Item(Index).dwCost, SetInteger(.NUD_PRICE.Value))
   EditCheck(1, Item(Index).dwItemJob, SetItemJob(.CB_JOB.SelectedIndex))
   EditCheck(1, Item(Index).dwItemSex, SetGender(.CB_GENDER.SelectedIndex))
   EditCheck(1, Item(Index).dwShopAble, SetShopAble(.CB_SHOPABLE.SelectedIndex))
   EditCheck(1, Item(Index).dwItemRare, SetInteger(.NUD_RARITY.Value))
   EditCheck(1, Item(Index).dwPackMax, SetInteger(.NUD_MAXPACK.Value))
   EditCheck(1, Item(Index).dwFlag, SetFlag(.CB_FLAG))
   ' The VB literal """""""" is three quote characters. The comparison wraps the box text the same
   ' way the assignment below does, because GetItem removed all the quotes.
   EditCheck(1, Item(Index).szIcon, """""""" & .TB_ICON.Text & """""""")
   EditCheck(1, Item(Index).dwAbilityMin, SetInteger(.NUD_ATK_MIN.Value))
   EditCheck(1, Item(Index).dwAbilityMax, SetInteger(.NUD_ATK_MAX.Value))
   EditCheck(1, Item(Index).dwAttackSpeed, SetItemSpeed(.CB_ATKSPEED.SelectedIndex))
   EditCheck(1, Item(Index).dwHanded, SetHanded(.CB_HANDED.SelectedIndex))
   EditCheck(1, Item(Index).dwDestParam1, SetDST(.CB_DST_EFFECT1))
   EditCheck(1, Item(Index).dwDestParam2, SetDST(.CB_DST_EFFECT2))
   EditCheck(1, Item(Index).dwDestParam3, SetDST(.CB_DST_EFFECT3))
   EditCheck(1, Item(Index).nAdjParamVal1, SetInteger(.NUD_DST_VALUE1.Value))
   EditCheck(1, Item(Index).nAdjParamVal2, SetInteger(.NUD_DST_VALUE2.Value))
   EditCheck(1, Item(Index).nAdjParamVal3, SetInteger(.NUD_DST_VALUE3.Value))
   EditCheck(1, Item(Index).dwWeaponType, WeaponType)
   EditCheck(1, Item(Index).dwItemAtkOrder1, .TB_BLINKWING_X.Text)
   EditCheck(1, Item(Index).dwItemAtkOrder2, .TB_BLINKWING_Y.Text)
   EditCheck(1, Item(Index).dwItemAtkOrder3, .TB_BLINKWING_Z.Text)
   EditCheck(1, Item(Index).dwSkillReadyType, .TB_BLINKWING_READY.Text)
   EditCheck(1, Item(Index).szTextFile, """""""" & .TB_BLINKWING_KEYWORD.Text & """""""")

   ' The model table entry is compared with its quotes removed. It is written back below wrapped
   ' in a single pair of quotes.
   EditCheck(2, GetItemModel(Item(Index).dwID)(0).ToString.Replace("""", ""), .TB_MODEL.Text)

   ' Ticket boxes are compared with the current ticket values. When the item has no ticket, any
   ' box that is not "0" sets the ticket flag, even though SetTicket below then finds no record to
   ' change.
   EditCheck(3, .TB_TICKET_ID.Text, GetTicket(Item(Index).dwID)(1))
   EditCheck(3, .TB_TICKET_X.Text, GetTicket(Item(Index).dwID)(3))
   EditCheck(3, .TB_TICKET_Y.Text, GetTicket(Item(Index).dwID)(4))
   EditCheck(3, .TB_TICKET_Z.Text, GetTicket(Item(Index).dwID)(5))
   EditCheck(3, .TB_TICKET_DURABILITY.Text, Item(Index).dwAbilityMin)
  End With

  ' SetAt changes only the string table and leaves the keys in szName and szComment as they are.
  ' Otherwise the fields themselves take the new text.
  If __NeedStringList Then
   SetAt(Text.ptrStringArray, Item(Index).szName, ItemEditor.TB_Name.Text)
   SetAt(Text.ptrStringArray, Item(Index).szComment, ItemEditor.TB_Description.Text)
  Else
   Item(Index).szName = ItemEditor.TB_Name.Text
   Item(Index).szComment = ItemEditor.TB_Description.Text
  End If

  With ItemEditor
   Item(Index).dwLimitLevel1 = SetInteger(.NUD_LEVEL.Value)
   Item(Index).dwCost = SetInteger(.NUD_PRICE.Value)
   Item(Index).dwItemJob = SetItemJob(.CB_JOB.SelectedIndex)
   Item(Index).dwItemSex = SetGender(.CB_GENDER.SelectedIndex)
   Item(Index).dwShopAble = SetShopAble(.CB_SHOPABLE.SelectedIndex)
   Item(Index).dwItemRare = SetInteger(.NUD_RARITY.Value)
   Item(Index).dwPackMax = SetInteger(.NUD_MAXPACK.Value)
   Item(Index).dwFlag = SetFlag(.CB_FLAG)
   Item(Index).szIcon = """""""" & .TB_ICON.Text & """"""""
   SetItemModel(Item(Index).dwID, """" & .TB_MODEL.Text & """")
   Item(Index).dwAbilityMin = SetInteger(.NUD_ATK_MIN.Value)
   Item(Index).dwAbilityMax = SetInteger(.NUD_ATK_MAX.Value)
   Item(Index).dwAttackSpeed = SetItemSpeed(.CB_ATKSPEED.SelectedIndex)
   Item(Index).dwHanded = SetHanded(.CB_HANDED.SelectedIndex)
   Item(Index).dwDestParam1 = SetDST(.CB_DST_EFFECT1)
   Item(Index).dwDestParam2 = SetDST(.CB_DST_EFFECT2)
   Item(Index).dwDestParam3 = SetDST(.CB_DST_EFFECT3)
   Item(Index).nAdjParamVal1 = SetInteger(.NUD_DST_VALUE1.Value)
   Item(Index).nAdjParamVal2 = SetInteger(.NUD_DST_VALUE2.Value)
   Item(Index).nAdjParamVal3 = SetInteger(.NUD_DST_VALUE3.Value)
   Item(Index).dwWeaponType = WeaponType
   Item(Index).dwItemAtkOrder1 = .TB_BLINKWING_X.Text
   Item(Index).dwItemAtkOrder2 = .TB_BLINKWING_Y.Text
   Item(Index).dwItemAtkOrder3 = .TB_BLINKWING_Z.Text
   Item(Index).dwSkillReadyType = .TB_BLINKWING_READY.Text
   Item(Index).szTextFile = """""""" & .TB_BLINKWING_KEYWORD.Text & """"""""
  End With

  ' Rebuilds the ticket in GetTicket's slot order. The map define is looked up from the typed map
  ' number among "WI_" defines, with "0" when none matches.
  SetTicket({Item(Index).dwID, ItemEditor.TB_TICKET_ID.Text, GetDefine(ItemEditor.TB_TICKET_ID.Text, Text.ptrMapArray, "0", "WI_"), ItemEditor.TB_TICKET_X.Text, ItemEditor.TB_TICKET_Y.Text, ItemEditor.TB_TICKET_Z.Text})

  ' Because the flags are never cleared here, a change found by an earlier SetItem call also
  ' produces the "Updated" message.
  If IsUpdated(0) OrElse IsUpdated(1) OrElse IsUpdated(2) OrElse IsUpdated(3) Then
   ItemEditor.ToolStripStatusLabel1.Text = "Updated """ & ItemEditor.TB_Name.Text & """"
  Else
   ItemEditor.ToolStripStatusLabel1.Text = "Nothing to update!"
  End If
 End Sub
End Module
