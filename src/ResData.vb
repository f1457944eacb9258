''' <summary>
''' Declares record shapes for models, text lookup lists, tickets and items, plus shared fixed-size
''' arrays for tickets and items. Fields declared without an As clause are Object, so each can hold
''' a value of any type and starts as Nothing. Text, Ticket and Item are module-level, so every part
''' of the program works on the same instances.
''' </summary>
Module ResData
    ''' <summary>
    ''' Every field here lacks an As clause, so reading one yields an Object whatever was stored in
    ''' it.
    ''' </summary>
    Structure xModel
        Dim m_dwType
        Dim m_dwIndex
        Dim m_szName
        ''' <summary>
        ''' Comma-separated names declare separate fields, so m_nMax and m_apszMotion are two
        ''' independent Objects, as are the other grouped names.
        ''' </summary>
        Dim m_nMax, m_apszMotion
        Dim m_dwModelType
        Dim m_szPart
        Dim m_fScale
        Dim m_pTexture
        Dim m_nTextureEx
        Dim m_bMarkm
        Dim m_bFly, m_dwDistant
        Dim m_bPick, m_bUsed, m_bTrans
        Dim m_bShadow, m_bReserved
        Dim m_bRenderFlag
    End Structure

    ''' <summary>
    ''' Each ArrayList field is Nothing until something assigns a new list to it, because the
    ''' structure creates none itself.
    ''' </summary>
    Structure xText
        Dim ptrItemKindArray As System.Collections.ArrayList
        Dim ptrStringArray As System.Collections.ArrayList
        Dim ptrModelArray As System.Collections.ArrayList
        Dim ptrMapArray As System.Collections.ArrayList
        Dim ptrJobArray As System.Collections.ArrayList
        Dim ptrDstArray As System.Collections.ArrayList
        Dim ptrIdArray As System.Collections.ArrayList
    End Structure

    Structure xTicket
        Dim dwID
        Dim dwMapString
        Dim dwMapID
        Dim posX, posY, posZ
    End Structure

    ''' <summary>
    ''' Because a Structure is a value type, reading an element of Item into a local copies the
    ''' record, and changes to that copy do not reach the array until it is written back.
    ''' </summary>
    Structure xItem
        Dim ver
        Dim dwID, dwID_Number
        Dim szName
        Dim dwNum, dwPackMax
        Dim dwItemKind1, dwItemKind2, dwItemKind3
        Dim dwItemJob
        Dim bPermanence
        Dim dwUseable, dwItemSex
        Dim dwCost
        Dim dwEndurance, nAbrasion, nMaxRepair, dwHanded
        Dim dwFlag, dwParts, dwPartsub
        Dim bPartFile, dwExclusive
        Dim dwBasePartsIgnore
        Dim dwItemLV, dwItemRare, dwShopAble
        Dim bLog
        Dim bCharged, dwLinkKindBullet, dwLinkKind, dwAbilityMin, dwAbilityMax
        Dim eItemType
        Dim wItemEAtk, dwParry, dwBlockRating
        Dim dwAddSkillMin, dwAddSkillMax
        Dim dwAtkStyle, dwWeaponType
        Dim dwItemAtkOrder1, dwItemAtkOrder2, dwItemAtkOrder3, dwItemAtkOrder4
        Dim bContinuousPain
        Dim dwShellQuantity, dwRecoil, dwLoadingTime, nAdjHitRate, dwAttackSpeed, dwDmgShift, dwAttackRange, dwProbability
        Dim dwDestParam1, dwDestParam2, dwDestParam3
        Dim nAdjParamVal1, nAdjParamVal2, nAdjParamVal3
        Dim dwChgParamVal1, dwChgParamVal2, dwChgParamVal3
        Dim dwdestData1, dwdestData2, dwdestData3
        Dim dwactiveskill, dwactiveskillLv, dwactiveskillper
        Dim dwReqMp, dwRepFp, dwReqDisLV
        Dim dwReSkill1, dwReSkillLevel1, dwReSkill2, dwReSkillLevel2
        Dim dwSkillReadyType, dwSkillReady, dwSkillRange
        Dim dwSfxElemental, dwSfxObj, dwSfxObj2, dwSfxObj3, dwSfxObj4, dwSfxObj5
        Dim dwUseMotion, dwCircleTime, dwSkillTime
        Dim dwExeTarget, dwUseChance, dwSpellRegion, dwSpellType
        Dim dwReferStat1, dwReferStat2, dwReferTarget1, dwReferTarget2, dwReferValue1, dwReferValue2
        Dim dwSkillType
        Dim fItemResistElecricity, fItemResistFire, fItemResistWind, fItemResistWater, fItemResistEarth
        Dim nEvildoing
        Dim dwExpertLV, ExpertMax
        Dim dwSubDefine
        Dim dwExp, dwComboStyle
        Dim fFlightSpeed, fFlightLRAngle, fFlightTBAngle, dwFlightLimit, dwFFuelReMax, dwAFuelReMax, dwFuelRe
        Dim dwLimitLevel1
        Dim dwReflect
        Dim dwSndAttack1, dwSndAttack2
        Dim szIcon, dwQuestID, szTextFile, szComment
        Dim nMinLimitLevel, nMaxLimitLevel, nItemGroup
        Dim nUseLimitGroup
        Dim nMaxDuplication
        Dim nEffectValue, nTargetMinEnchant, nTargetMaxEnchant
        Dim bResetBind, nBindCondition, nResetBindCondition
        Dim dwHitActiveSkillId, dwHitActiveSkillLv, dwHitActiveSkillProb, dwHitActiveSkillTarget
        Dim dwDamageActiveSkillId, dwDamageActiveSkillLv, dwDamageActiveSkillProb, dwDamageActiveSkillTarget
        Dim dwEquipActiveSkillId, dwEquipActiveSkillLv
        Dim dwSmelting, dwAttsmelting, dwGemsmelting, dwPierce, dwUprouse
        Dim bAbsoluteTime
        Dim dwItemGrade
        Dim bCanTrade
        Dim dwMainCategory, dwSubCategory
        Dim bCanHaveServerTransform
        Dim bCanSavePotion
        Dim bCanLooksChange, blsLooksChangeMaterial
        Dim dwItemUseCountLimitID
        Dim dwWorldID
    End Structure

    ''' <summary>
    ''' Text is a single structure value whose lists all start as Nothing, so each must be assigned
    ''' before items are added to it.
    ''' </summary>
    Public Text As xText
    Const MAX_ITEM = 10240
    Const MAX_STRING = 40000
    Const MAX_TICKET = 100
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so Ticket has MAX_TICKET + 1 = 101 slots, indices 0
    ''' to 100.
    ''' </summary>
    Public Ticket(MAX_TICKET) As xTicket
    ''' <summary>
    ''' Item likewise holds 10241 records, indices 0 to 10240, and every field of every element
    ''' starts as Nothing.
    ''' </summary>
    Public Item(MAX_ITEM) As xItem

End Module
