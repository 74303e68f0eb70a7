' Turns the setup form's checkbox states into four text settings: magic flags, NPC AI settings,
' experimental flags and option flags. Each method reads one group of checkboxes and stores a
' token for each box in a class field: a fixed token when the box is checked, an empty string when
' it is not. It then joins those fields in a fixed order into one combined field. When no box in a
' group is checked, the combined field is set to "00" instead. Each method writes its own fields,
' so they can run in any order, but each must run after the checkboxes hold their final values and
' before its combined field is read.
Partial Public Class ServerSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds MagicFlags from the eight magic checkboxes. For example, with only Precast and
    ''' IgnoreAR checked, the branch below sets Precast to "02|" and IgnoreAR to "04|", sets every
    ''' other field to "", and MagicFlags becomes "02|04|".
    ''' </summary>
    Public Sub CheckMagicFlags()
        ' The group is tested as a whole first because joining eight empty fields would give an
        ' empty string, while this setting uses "00" when no flag is set. A checkbox added to this
        ' group must be added here as well as to the per-box steps and the join below, or a new
        ' flag checked on its own would still produce "00".
        If Not CheckBoxMagicNotRotatePlayer.Checked _
                    And Not CheckBoxPrecast.Checked _
                    And Not CheckBoxIgnoreAR.Checked _
                    And Not CheckBoxCanHarmSelf.Checked _
                    And Not CheckBoxStackStats.Checked _
                    And Not CheckBoxFreezeOnCast.Checked _
                    And Not CheckBoxSummonWalkCheck.Checked _
                    And Not CheckBoxNoFieldsOverWalls.Checked Then
            ' "00" is the only result without a trailing "|", so code that reads MagicFlags must
            ' accept both forms.
            MagicFlags = "00"
        Else
            ' Each checked box adds its own token ending in "|", so the tokens can be joined
            ' without separator logic. An unchecked box is set to "" so that a token left from an
            ' earlier call does not carry over into the join.
            If CheckBoxMagicNotRotatePlayer.Checked = True Then
                MagicNotRotatePlayer = "01|"
            Else
                MagicNotRotatePlayer = ""
            End If
            If CheckBoxPrecast.Checked = True Then
                Precast = "02|"
            Else
                Precast = ""
            End If
            If CheckBoxIgnoreAR.Checked = True Then
                IgnoreAR = "04|"
            Else
                IgnoreAR = ""
            End If
            If CheckBoxCanHarmSelf.Checked = True Then
                CanHarmSelf = "08|"
            Else
                CanHarmSelf = ""
            End If
            If CheckBoxStackStats.Checked = True Then
                StackStats = "010|"
            Else
                StackStats = ""
            End If
            If CheckBoxFreezeOnCast.Checked = True Then
                FreezeOnCast = "020|"
            Else
                FreezeOnCast = ""
            End If
            If CheckBoxSummonWalkCheck.Checked = True Then
                SummonWalkCheck = "040|"
            Else
                SummonWalkCheck = ""
            End If
            If CheckBoxNoFieldsOverWalls.Checked = True Then
                NoFieldsOverWalls = "080|"
            Else
                NoFieldsOverWalls = ""
            End If
            ' The join lists the fields in the same order as the checks above, so the result
            ' always ends with "|" when at least one box is checked.
            MagicFlags = MagicNotRotatePlayer + Precast + IgnoreAR + CanHarmSelf + StackStats + FreezeOnCast + SummonWalkCheck + NoFieldsOverWalls
        End If
    End Sub
    ''' <summary>
    ''' Builds NPCAI from nine AI checkboxes with the same pattern: "00" when none is checked,
    ''' otherwise the tokens of the checked boxes joined together. For example, Pathfinding and
    ''' Looting checked on their own give "01|0100|".
    ''' </summary>
    Public Sub CheckNPCAISettings()
        ' As with the magic flags, this guard must list the same boxes that are handled below, so
        ' that any single checked box leads to the joining branch.
        If Not CheckBoxPathfinding.Checked _
                    And Not CheckBoxFoodSearch.Checked _
                    And Not CheckBoxExtra.Checked _
                    And Not CheckBoxAlwaysInt.Checked _
                    And Not CheckBoxIntFoodSearch.Checked _
                    And Not CheckBoxLookForCombatFriends.Checked _
                    And Not CheckBoxVendorTime.Checked _
                    And Not CheckBoxLooting.Checked _
                    And Not CheckBoxMoveObstacles.Checked Then
            NPCAI = "00"
        Else
            If CheckBoxPathfinding.Checked = True Then
                Pathfinding = "01|"
            Else
                Pathfinding = ""
            End If
            If CheckBoxFoodSearch.Checked = True Then
                FoodSearch = "02|"
            Else
                FoodSearch = ""
            End If
            If CheckBoxExtra.Checked = True Then
                Extra = "04|"
            Else
                Extra = ""
            End If
            If CheckBoxAlwaysInt.Checked = True Then
                AlwaysInt = "08|"
            Else
                AlwaysInt = ""
            End If
            If CheckBoxIntFoodSearch.Checked = True Then
                IntFoodSearch = "010|"
            Else
                IntFoodSearch = ""
            End If
            If CheckBoxLookForCombatFriends.Checked = True Then
                LookForCombatFriends = "040|"
            Else
                LookForCombatFriends = ""
            End If
            If CheckBoxVendorTime.Checked = True Then
                VendorTime = "080|"
            Else
                VendorTime = ""
            End If
            If CheckBoxLooting.Checked = True Then
                Looting = "0100|"
            Else
                Looting = ""
            End If
            If CheckBoxMoveObstacles.Checked = True Then
                MoveObstacles = "0200|"
            Else
                MoveObstacles = ""
            End If
            ' Tokens are joined in checkbox order. With all nine boxes checked, the string holds
            ' nine tokens and ends with "0200|".
            NPCAI = Pathfinding + FoodSearch + Extra + AlwaysInt + IntFoodSearch + LookForCombatFriends + VendorTime + Looting + MoveObstacles
        End If
    End Sub
    ''' <summary>
    ''' Builds Experimental from sixteen checkboxes with the same "00" rule for an all-unchecked
    ''' group and the same per-box tokens. For example, DiagonalWalkCheck and EFSpecific checked on
    ''' their own give "01|01000000|".
    ''' </summary>
    Public Sub CheckExperimentalFlags()
        If Not CheckBoxDiagonalWalkCheck.Checked _
                    And Not CheckBoxNewTriggers.Checked _
                    And Not CheckBoxIntrinsicLocals.Checked _
                    And Not CheckBoxItemStrictComparison.Checked _
                    And Not CheckBoxNewPositionChecks.Checked _
                    And Not CheckBoxWalkCheck.Checked _
                    And Not CheckBoxTelnetPacketFilter.Checked _
                    And Not CheckBoxScriptProfiler.Checked _
                    And Not CheckBoxSizeOptimise.Checked _
                    And Not CheckBoxMinimizeTriggers.Checked _
                    And Not CheckBoxDamageTools.Checked _
                    And Not CheckBoxPetSlots.Checked _
                    And Not CheckBoxPingServer.Checked _
                    And Not CheckBoxNPCActTriggers.Checked _
                    And Not CheckBoxCanseeClosedConts.Checked _
                    And Not CheckBoxEFSpecific.Checked Then
            Experimental = "00"
        Else
            If CheckBoxDiagonalWalkCheck.Checked = True Then
                DiagonalWalkCheck = "01|"
            Else
                DiagonalWalkCheck = ""
            End If
            If CheckBoxNewTriggers.Checked = True Then
                NewTriggers = "08|"
            Else
                NewTriggers = ""
            End If
            If CheckBoxIntrinsicLocals.Checked = True Then
                IntrinsicLocals = "020|"
            Else
                IntrinsicLocals = ""
            End If
            If CheckBoxItemStrictComparison.Checked = True Then
                ItemStrictComparison = "040|"
            Else
                ItemStrictComparison = ""
            End If
            If CheckBoxNewPositionChecks.Checked = True Then
                NewPositionChecks = "080|"
            Else
                NewPositionChecks = ""
            End If
            If CheckBoxWalkCheck.Checked = True Then
                WalkCheck = "0100|"
            Else
                WalkCheck = ""
            End If
            If CheckBoxTelnetPacketFilter.Checked = True Then
                TelnetPacketFilter = "0200|"
            Else
                TelnetPacketFilter = ""
            End If
            If CheckBoxScriptProfiler.Checked = True Then
                ScriptProfiler = "0400|"
            Else
                ScriptProfiler = ""
            End If
            If CheckBoxSizeOptimise.Checked = True Then
                SizeOptimise = "0800|"
            Else
                SizeOptimise = ""
            End If
            If CheckBoxMinimizeTriggers.Checked = True Then
                MinimizeTriggers = "01000|"
            Else
                MinimizeTriggers = ""
            End If
            If CheckBoxDamageTools.Checked = True Then
                DamageTools = "02000|"
            Else
                DamageTools = ""
            End If
            If CheckBoxPetSlots.Checked = True Then
                PetSlots = "04000|"
            Else
                PetSlots = ""
            End If
            If CheckBoxPingServer.Checked = True Then
                PingServer = "08000|"
            Else
                PingServer = ""
            End If
            If CheckBoxNPCActTriggers.Checked = True Then
                NPCActTriggers = "010000|"
            Else
                NPCActTriggers = ""
            End If
            ' The checkbox is named CheckBoxCanseeClosedConts and its field is
            ' CanSeeInClosedConts, so a rename of either must be made in the guard, here and in
            ' the join.
            If CheckBoxCanseeClosedConts.Checked = True Then
                CanSeeInClosedConts = "020000|"
            Else
                CanSeeInClosedConts = ""
            End If
            If CheckBoxEFSpecific.Checked = True Then
                EFSpecific = "01000000|"
            Else
                EFSpecific = ""
            End If
            ' The join must name all sixteen fields. A field that is set above but left out here
            ' would be dropped from Experimental without any error, even when its box is checked.
            Experimental = DiagonalWalkCheck + NewTriggers + IntrinsicLocals + ItemStrictComparison + NewPositionChecks + WalkCheck + TelnetPacketFilter + ScriptProfiler + SizeOptimise + MinimizeTriggers + DamageTools + PetSlots + PingServer + NPCActTriggers + CanSeeInClosedConts + EFSpecific
        End If
    End Sub
    ''' <summary>
    ''' Builds OptionFlags from thirteen checkboxes in the same way, giving "00" when none is
    ''' checked. For example, CommandSysMsgs and Buffs checked on their own give "08|02000|".
    ''' </summary>
    Public Sub CheckOptionFlags()
        If Not CheckBoxCommandSysMsgs.Checked _
                And Not CheckBoxOSIMultiSight.Checked _
                And Not CheckBoxItemsAutoname.Checked _
                And Not CheckBoxFileCommands.Checked _
                And Not CheckBoxNoItemNaming.Checked _
                And Not CheckBoxNoHouseMuteSpeech.Checked _
                And Not CheckBoxFloodProtection.Checked _
                And Not CheckBoxBuffs.Checked _
                And Not CheckBoxNoPrefix.Checked _
                And Not CheckBoxDyeType.Checked _
                And Not CheckBoxDrinkIsFood.Checked _
                And Not CheckBoxDClickNoTurn.Checked _
                And Not CheckBoxOFSpecific.Checked Then
            OptionFlags = "00"
        Else
            If CheckBoxCommandSysMsgs.Checked = True Then
                CommandSysMsgs = "08|"
            Else
                CommandSysMsgs = ""
            End If
            If CheckBoxOSIMultiSight.Checked = True Then
                OSIMultiSight = "020|"
            Else
                OSIMultiSight = ""
            End If
            If CheckBoxItemsAutoname.Checked = True Then
                ItemsAutoname = "040|"
            Else
                ItemsAutoname = ""
            End If
            If CheckBoxFileCommands.Checked = True Then
                FileCommands = "080|"
            Else
                FileCommands = ""
            End If
            If CheckBoxNoItemNaming.Checked = True Then
                NoItemNaming = "0100|"
            Else
                NoItemNaming = ""
            End If
            If CheckBoxNoHouseMuteSpeech.Checked = True Then
                NoHouseMuteSpeech = "0200|"
            Else
                NoHouseMuteSpeech = ""
            End If
            If CheckBoxFloodProtection.Checked = True Then
                FloodProtection = "01000|"
            Else
                FloodProtection = ""
            End If
            If CheckBoxBuffs.Checked = True Then
                Buffs = "02000|"
            Else
                Buffs = ""
            End If
            If CheckBoxNoPrefix.Checked = True Then
                NoPrefix = "04000|"
            Else
                NoPrefix = ""
            End If
            If CheckBoxDyeType.Checked = True Then
                DyeType = "08000|"
            Else
                DyeType = ""
            End If
            If CheckBoxDrinkIsFood.Checked = True Then
                DrinkIsFood = "010000|"
            Else
                DrinkIsFood = ""
            End If
            If CheckBoxDClickNoTurn.Checked = True Then
                DClickNoTurn = "020000|"
            Else
                DClickNoTurn = ""
            End If
            If CheckBoxOFSpecific.Checked = True Then
                OFSpecific = "01000000|"
            Else
                OFSpecific = ""
            End If
            ' With every box checked, the string holds all thirteen tokens, starting with
            ' "08|020|" and ending with "01000000|".
            OptionFlags = CommandSysMsgs + OSIMultiSight + ItemsAutoname + FileCommands + NoItemNaming + NoHouseMuteSpeech + FloodProtection + Buffs + NoPrefix + DyeType + DrinkIsFood + DClickNoTurn + OFSpecific
        End If
    End Sub
End Class
