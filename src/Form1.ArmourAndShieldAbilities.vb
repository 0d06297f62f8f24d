' Rolls percentile dice to pick special abilities for magic armour and shields and appends their
' names to the form's lst_booty list. DoSpecialAbilityArmour and DoSpecialAbilityShield choose a
' Minor, Medium or Major table from their class string, roll 1 to 100 and add one entry ending in
' a colon. On a roll of 100 they call the matching bonus routine with a count of two, which adds
' comma-terminated ability names, and then repeat the main roll once more. Entries pile up in
' lst_booty in the order they are rolled, so bonus names come before the colon entry that follows
' them.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one armour ability entry to lst_booty for the class "Minor", "Medium" or "Major"; any
    ''' other class string adds nothing. Each 100 on the class table adds two bonus names and then
    ''' one more pass through the table. Example: Minor rolls 100, doBonusArmourRollsMinor adds
    ''' "Slick," and "Shadow,", then the extra pass rolls 40 and adds "Slick Armour:".
    ''' </summary>
    Private Sub DoSpecialAbilityArmour(ByVal strclass As String, ByVal intbonus As Integer)
        ' Holds the current d100 result, always 1 to 100, and is redrawn inside whichever class
        ' block runs on each pass.
        Dim introll As Integer
        ' Loop counter that the 100 branches raise inside the body to buy another pass.
        Dim ctr As Integer
        ctr = 1

        ' With Step -1 the loop continues while ctr is at least 1, so it normally runs once: Next
        ' drops ctr to 0 and the loop ends. When a 100 raises ctr to 2, Next brings it back to 1,
        ' which still passes the test, so the body runs again with a fresh roll. VB fixes the
        ' bounds when the loop starts but reads the counter afresh at every Next.
        For ctr = 1 To 1 Step -1 'just to disable errors for now
            '***** Minor special abilities *****
            If strclass = "Minor" Then  '1d100 roll
                ' Rnd returns a value of at least 0 and below 1, so Rnd()*100 + 1 lies from 1 up
                ' to just under 101 and Int truncates it to a whole number from 1 to 100. Example:
                ' Rnd 0.4237 gives 43.37, which becomes 43.
                introll = CInt(Int(Rnd() * 100 + 1))
                ' The cases split 1 to 100 into weights of 25, 7, 20, 20, 20, 4, 1, 1, 1 and 1,
                ' the same split written out above doBonusArmourRollsMinor; the last weight is the
                ' bonus slot.
                Select Case introll

                    Case 1 To 25
                        lst_booty.Items.Add("Glammered Armour:")

                    ' Only seven values, 26 to 32, lead here, so among the ordinary Minor results
                    ' only the three single-number Improved entries at 97 to 99 and Spell
                    ' Resistant(13) at 93 to 96 are rarer.
                    Case 26 To 32
                        lst_booty.Items.Add("Light Fortification Armour:")

                    Case 33 To 52
                        lst_booty.Items.Add("Slick Armour:")

                    Case 53 To 72
                        lst_booty.Items.Add("Shadow Armour:")

                    Case 73 To 92
                        lst_booty.Items.Add("Silent Movement Armour:")

                    Case 93 To 96
                        lst_booty.Items.Add("Spell Resistant(13) Armour:")

                    Case 97
                        lst_booty.Items.Add("Improved Slick Armour:")

                    Case 98
                        lst_booty.Items.Add("Improved Shadow Armour:")

                    Case 99
                        lst_booty.Items.Add("Improved Silent Movement Armour:")

                    ' A natural 100 adds no armour entry of its own: it asks the minor bonus
                    ' routine for two extra names, then raises ctr so the loop repeats and this
                    ' table is rolled again for the armour entry.
                    Case 100
                        '*******Some REALLY GOOD abilities *********

                        doBonusArmourRollsMinor(2)

                        'add a little more time in the loop
                        ctr = ctr + 1

                    Case Else
                        'do nothing

                End Select
            End If

            '***** Medium special abilities *****

            If strclass = "Medium" Then  '1d100 roll
                ' Medium draws its own roll. The If blocks below test disjoint ranges that
                ' together cover 1 to 100, so exactly one of them fires per pass.
                introll = CInt(Int(Rnd() * 100 + 1))
                If introll >= 1 And introll <= 5 Then  ' 5% chance
                    lst_booty.Items.Add("Glammered Armour:")
                End If

                If introll >= 6 And introll <= 8 Then  ' 3% chance
                    lst_booty.Items.Add("Light Fortification Armour:")
                End If

                If introll >= 9 And introll <= 11 Then  ' 3% chance
                    lst_booty.Items.Add("Slick Armour:")
                End If

                If introll >= 12 And introll <= 14 Then  ' 3% chance
                    lst_booty.Items.Add("Shadow Armour:")
                End If

                If introll >= 15 And introll <= 17 Then  ' 3% chance
                    lst_booty.Items.Add("Silent Movement Armour:")
                End If

                If introll >= 18 And introll <= 19 Then  ' 2% chance
                    lst_booty.Items.Add("Spell Resistant(13) Armour:")
                End If

                ' Values 20 to 49 give the three Improved abilities ten numbers each, 30 of the
                ' 100 outcomes, while the six plain names below 20 share only 19 numbers between
                ' them.
                If introll >= 20 And introll <= 29 Then  ' 10% chance
                    lst_booty.Items.Add("Improved Slick Armour:")
                End If

                If introll >= 30 And introll <= 39 Then  ' 10% chance
                    lst_booty.Items.Add("Improved Shadow Armour:")
                End If

                If introll >= 40 And introll <= 49 Then  ' 10% chance
                    lst_booty.Items.Add("Improved Silent Movement Armour:")
                End If

                ' From 50 to 99 the table moves in even blocks of five, ten abilities in all, so
                ' each lower bound is the previous one plus five.
                If introll >= 50 And introll <= 54 Then  ' 5% chance
                    lst_booty.Items.Add("Acid Resistant Armour:")
                End If

                If introll >= 55 And introll <= 59 Then  ' 5% chance
                    lst_booty.Items.Add("Cold Resistant Armour:")
                End If

                If introll >= 60 And introll <= 64 Then  ' 5% chance
                    lst_booty.Items.Add("Electricity Resistant Armour:")
                End If

                If introll >= 65 And introll <= 69 Then  ' 5% chance
                    lst_booty.Items.Add("Fire Resistant Armour:")
                End If

                If introll >= 70 And introll <= 74 Then  ' 5% chance
                    lst_booty.Items.Add("Sonic Resistant Armour:")
                End If

                If introll >= 75 And introll <= 79 Then  ' 5% chance
                    lst_booty.Items.Add("Ghost Touch Armour:")
                End If

                If introll >= 80 And introll <= 84 Then  ' 5% chance
                    lst_booty.Items.Add("Invulnerablity Armour:")
                End If

                If introll >= 85 And introll <= 89 Then  ' 5% chance
                    lst_booty.Items.Add("Moderate Fortification Armour:")
                End If

                If introll >= 90 And introll <= 94 Then  ' 5% chance
                    lst_booty.Items.Add("Spell Resistant(15) Armour:")
                End If

                If introll >= 95 And introll <= 99 Then  '5% chance
                    lst_booty.Items.Add("Wild Armour:")
                End If

                ' Same hand-off as the Minor table but to the medium bonus routine; ctr goes to 2,
                ' Next leaves it at 1, and the Medium block rolls once more for the armour entry
                ' itself.
                If introll = 100 Then  'Come on, who really want to read about this stuff all day?
                    '*********do another roll and add the bonus****************

                    doBonusArmourRollsMedium(2)
                    'add a little more time in the loop
                    ctr = ctr + 1
                End If
            End If


            '***** Major special abilities *****

            If strclass = "Major" Then  '1d100 roll
                ' Major uses a Select Case over 1 to 100 with no Case Else; the cases leave no
                ' gap, so every roll either adds an entry or triggers the 100 hand-off.
                introll = CInt(Int(Rnd() * 100 + 1))
                Select Case introll
                    Case 1 To 3
                        lst_booty.Items.Add("Glammered Armour:")

                    Case 4
                        lst_booty.Items.Add("Light Fortification Armour:")

                    Case 5 To 7
                        lst_booty.Items.Add("Improved Slick Armour:")

                    Case 8 To 10
                        lst_booty.Items.Add("Improved Shadow Armour:")

                    Case 11 To 13
                        lst_booty.Items.Add("Improved Silent Movement Armour:")

                    Case 14 To 16
                        lst_booty.Items.Add("Acid Resistant Armour:")

                    Case 17 To 19
                        lst_booty.Items.Add("Cold Resistant Armour:")

                    Case 20 To 22
                        lst_booty.Items.Add("Electricity Resistant Armour:")

                    Case 23 To 25
                        lst_booty.Items.Add("Fire Resistant Armour:")

                    Case 26 To 28
                        lst_booty.Items.Add("Sonic Resistant Armour:")

                    ' Ghost Touch gets five numbers here against three for each resistance above
                    ' it, so it is the most likely single result below 44.
                    Case 29 To 33
                        lst_booty.Items.Add("Ghost Touch Armour:")

                    Case 34 To 35
                        lst_booty.Items.Add("Invulnerablity Armour:")

                    Case 36 To 40
                        lst_booty.Items.Add("Moderate Fortification Armour:")

                    Case 41 To 42
                        lst_booty.Items.Add("Spell Resistant(15) Armour:")

                    Case 43
                        lst_booty.Items.Add("Wild Armour:")

                    ' Values 44 to 88 form nine blocks of five, the Greater stealth names, the
                    ' five Improved resistances and Spell Resistant(17), which together take 45 of
                    ' the 100 outcomes; everything from 89 up gets one or two numbers.
                    Case 44 To 48
                        lst_booty.Items.Add("Greater Slick Armour:")

                    Case 49 To 53
                        lst_booty.Items.Add("Greater Shadow Armour:")

                    Case 54 To 58
                        lst_booty.Items.Add("Greater Silent Moves Armour:")

                    Case 59 To 63
                        lst_booty.Items.Add("Improved Acid Resistant Armour:")

                    Case 64 To 68
                        lst_booty.Items.Add("Improved Cold Resistant Armour:")

                    Case 69 To 73
                        lst_booty.Items.Add("Improved Electricity Resistant Armour:")

                    Case 74 To 78
                        lst_booty.Items.Add("Improved Fire Resistant Armour:")

                    Case 79 To 83
                        lst_booty.Items.Add("Improved Sonic Resistant Armour:")

                    Case 84 To 88
                        lst_booty.Items.Add("Spell Resistant(17) Armour:")

                    ' Etherealness and Undead Controlling sit on single numbers, so each appears
                    ' on only one Major roll in a hundred.
                    Case 89
                        lst_booty.Items.Add("Etherealness Armour:")

                    Case 90
                        lst_booty.Items.Add("Undead Controlling Armour:")

                    Case 91 To 92
                        lst_booty.Items.Add("Heavy Fortification Armour:")

                    Case 93 To 94
                        lst_booty.Items.Add("Spell Resistant(19) Armour:")

                    Case 95
                        lst_booty.Items.Add("Greater Acid Resistanct Armour:")

                    Case 96
                        lst_booty.Items.Add("Greater Cold Resistant Armour:")

                    Case 97
                        lst_booty.Items.Add("Greater Electric Resistanct Armour:")

                    Case 98
                        lst_booty.Items.Add("Greater Fire Resistant Armour:")

                    Case 99
                        lst_booty.Items.Add("Greater Sonic Resistant Armour:")

                    ' Hands off to doBonusArmourRollsMajor for two comma-terminated names; raising
                    ' ctr repeats the Major roll so an armour entry still follows them.
                    Case 100
                        '*********do ANOTHER roll and add the bonus****************

                        doBonusArmourRollsMajor(2)
                        'add a little more time in the loop
                        ctr = ctr + 1

                End Select
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shield counterpart of DoSpecialAbilityArmour: the same single-pass loop, the same three
    ''' class strings and the same rule that 100 means two bonus names then another pass, but with
    ''' shield names and the DoBonusShieldRolls routines.
    ''' </summary>
    Private Sub DoSpecialAbilityShield(ByVal strclass As String, ByVal intbonus As Integer)
        Dim introll As Integer
        Dim ctr As Integer
        ctr = 1

        ' As in the armour routine, Step -1 ends the loop as soon as ctr falls below 1, and a 100
        ' that lifts ctr to 2 buys exactly one more pass.
        For ctr = 1 To 1 Step -1 'just to disable errors for now
            ' One roll is drawn at the top of each pass and shared by the Minor and Medium blocks;
            ' it is drawn even when the class string matches no block, so every call advances the
            ' Rnd sequence at least once.
            introll = CInt(Int(Rnd() * 100 + 1))
            '***** Minor special abilities *****
            If strclass = "Minor" Then  '1d100 roll
                ' The roll is never below 1, so testing only the upper bound covers 1 to 20 just
                ' as the two-sided tests do elsewhere.
                If introll <= 20 Then  '20% chance
                    lst_booty.Items.Add("Arrow Catching Shield:")
                End If

                If introll >= 21 And introll <= 40 Then  '20% chance
                    lst_booty.Items.Add("Bashing Shield:")
                End If

                If introll >= 41 And introll <= 52 Then  '12% chance
                    lst_booty.Items.Add("Blinding Shield:")
                End If

                If introll >= 53 And introll <= 72 Then  '20% chance
                    lst_booty.Items.Add("Light Fortification Shield:")
                End If

                If introll >= 73 And introll <= 92 Then  '20% chance
                    lst_booty.Items.Add("Arrow Deflecting Shield:")
                End If

                If introll >= 93 And introll <= 96 Then  '4% chance
                    lst_booty.Items.Add("Animated Shield:")
                End If

                ' The Minor split is 20, 20, 12, 20, 20, 4 and 3, totalling 99 with 100 left for
                ' the bonus hand-off; the ranges are disjoint, so one branch fires per pass.
                If introll >= 97 And introll <= 99 Then  '3% chance
                    lst_booty.Items.Add("Spell Resistance(13) Shield:")
                End If

                ' A 100 adds two bonus names and raises ctr, so the loop runs again; that pass
                ' draws a new roll at the top and, unless it is another 100, adds the Minor shield
                ' entry.
                If introll = 100 Then
                    DoBonusShieldRollsMinor(2)
                    'add some more times in the loop
                    ctr = ctr + 1
                End If

            End If

            '***** Medium special abilities *****
            If strclass = "Medium" Then  '1d100 roll

                ' Medium reuses the roll drawn at the top of the pass. Its seventeen ranges run
                ' without gap or overlap from 1 to 100, so each roll adds one shield entry or, on
                ' 100, hands off.
                If introll >= 1 And introll <= 10 Then  '10% chance
                    lst_booty.Items.Add("Arrow Catching Shield:")
                End If

                If introll >= 11 And introll <= 20 Then  '10% chance
                    lst_booty.Items.Add("Bashing Shield:")
                End If

                If introll >= 21 And introll <= 25 Then  '5% chance
                    lst_booty.Items.Add("Blinding Shield:")
                End If

                If introll >= 26 And introll <= 40 Then  '15% chance
                    lst_booty.Items.Add("Light Fortification Shield:")
                End If

                If introll >= 41 And introll <= 50 Then  '10% chance
                    lst_booty.Items.Add("Arrow Deflection Shield:")
                End If

                If introll >= 51 And introll <= 57 Then  '7% chance
                    lst_booty.Items.Add("Animated Shield:")
                End If

                If introll >= 58 And introll <= 59 Then  '2% chance
                    lst_booty.Items.Add("Spell Resistance(13) Shield:")
                End If

                ' Values 60 to 79 are five blocks of four, one per resistance name, 20 outcomes in
                ' all.
                If introll >= 60 And introll <= 63 Then  '4% chance
                    lst_booty.Items.Add("Acid Resistance Shield:")
                End If

                If introll >= 64 And introll <= 67 Then  '4% chance
                    lst_booty.Items.Add("Cold Resistance Shield:")
                End If

                If introll >= 68 And introll <= 71 Then  '4% chance
                    lst_booty.Items.Add("Electric Resistant Shield:")
                End If

                If introll >= 72 And introll <= 75 Then  '4% chance
                    lst_booty.Items.Add("Fire Resistant Shield:")
                End If

                If introll >= 76 And introll <= 79 Then  '4% chance
                    lst_booty.Items.Add("Sonic Resistant Shield:")
                End If

                If introll >= 80 And introll <= 85 Then  '6% chance
                    lst_booty.Items.Add("Ghost Touch Shield:")
                End If

                ' Moderate Fortification spans ten numbers, 86 to 95, which makes it together with
                ' Light Fortification at 26 to 40 a quarter of all Medium results.
                If introll >= 86 And introll <= 95 Then  '10% chance
                    lst_booty.Items.Add("Moderate Fortification Shield:")
                End If

                If introll >= 96 And introll <= 98 Then  '3% chance
                    lst_booty.Items.Add("Spell Resistance(15) Shield:")
                End If

                If introll = 99 Then  '1% chance
                    lst_booty.Items.Add("Wild Shield:")
                End If

                ' Medium hand-off: two names from DoBonusShieldRollsMedium, then one more pass
                ' that rolls the Medium table again.
                If introll = 100 Then
                    DoBonusShieldRollsMedium(2)
                    'add some more times in the loop
                    ctr = ctr + 1
                End If
            End If

            '***** Major special abilities *****

            If strclass = "Major" Then     '1d100 roll
                ' Major draws a second roll that replaces the one from the top of the pass, so a
                ' Major call uses two Rnd values on every pass.
                introll = CInt(Int(Rnd() * 100 + 1))
                ' The Major ranges cover 1 to 100 without overlap; 26 to 40 holds the five
                ' resistances in blocks of three and 60 to 84 holds their Improved forms in blocks
                ' of five.
                If introll >= 1 And introll <= 5 Then '5% chance
                    lst_booty.Items.Add("Arrow Catching Shield:")
                End If

                If introll >= 6 And introll <= 8 Then '3% chance
                    lst_booty.Items.Add("Bashing Sield:")
                End If

                If introll >= 9 And introll <= 10 Then '2% chance
                    lst_booty.Items.Add("Blinding Shield:")
                End If

                If introll >= 11 And introll <= 15 Then  '5% chance
                    lst_booty.Items.Add("Light Fortification Shield:")
                End If

                If introll >= 16 And introll <= 20 Then '5% chance
                    lst_booty.Items.Add("Arrow Deflection Shield:")
                End If

                If introll >= 21 And introll <= 25 Then '5% chance
                    lst_booty.Items.Add("Animated Shield:")
                End If

                If introll >= 26 And introll <= 28 Then '3% chance
                    lst_booty.Items.Add("Acid Resistant Shield:")
                End If

                If introll >= 29 And introll <= 31 Then '3% chance
                    lst_booty.Items.Add("Cold Resistant Shield:")
                End If

                If introll >= 32 And introll <= 34 Then '3% chance
                    lst_booty.Items.Add("Electric Resistant Shield:")
                End If

                If introll >= 35 And introll <= 37 Then '3% chance
                    lst_booty.Items.Add("Fire Resistant Shield:")
                End If

                If introll >= 38 And introll <= 40 Then '3% chance
                    lst_booty.Items.Add("Sonic Resistant Shield:")
                End If

                ' Ghost Touch at six numbers and Moderate Fortification at ten just below it are
                ' the widest ranges in the Major shield table.
                If introll >= 41 And introll <= 46 Then  '6% chance
                    lst_booty.Items.Add("Ghost Touch Shield:")
                End If

                If introll >= 47 And introll <= 56 Then '10% chance
                    lst_booty.Items.Add("Moderate Fortification Shield:")
                End If

                If introll >= 57 And introll <= 58 Then '2% chance
                    lst_booty.Items.Add("Spell Resistant(15) Shield:")
                End If

                If introll = 59 Then '1% chance
                    lst_booty.Items.Add("Wild Shield:")
                End If

                If introll >= 60 And introll <= 64 Then '5% chance
                    lst_booty.Items.Add("Improved Acid Resistance Shield:")
                End If

                If introll >= 65 And introll <= 69 Then  '5% chance
                    lst_booty.Items.Add("Improved Cold Resistance Shield:")
                End If

                If introll >= 70 And introll <= 74 Then '5% chance
                    lst_booty.Items.Add("Improved Electric Resistance Shield:")
                End If

                If introll >= 75 And introll <= 79 Then '5% chance
                    lst_booty.Items.Add("Improved Fire Resistance Shield:")
                End If

                If introll >= 80 And introll <= 84 Then '5% chance
                    lst_booty.Items.Add("Improved Sonic Resistant Shield:")
                End If

                If introll >= 85 And introll <= 86 Then  '2% chance
                    lst_booty.Items.Add("Spell Resistant(17) Shield:")
                End If

                If introll = 87 Then  '1% chance
                    lst_booty.Items.Add("Undead Controlling Shield:")
                End If

                If introll >= 88 And introll <= 91 Then  '4% chance
                    lst_booty.Items.Add("Heavy Fortification Shield:")
                End If

                If introll >= 92 And introll <= 93 Then  '2% chance
                    lst_booty.Items.Add("Reflecting Shield:")
                End If

                If introll = 94 Then  '1% chance
                    lst_booty.Items.Add("Spell Resistant(19) Shield:")
                End If

                ' Values 95 to 99 give each Greater resistance a single number, in the same acid,
                ' cold, electric, fire, sonic order as the Major armour table.
                If introll = 95 Then
                    lst_booty.Items.Add("Greater Acid Resistanct Shield:")
                End If

                If introll = 96 Then
                    lst_booty.Items.Add("Greater Cold Resistant Shield:")
                End If

                If introll = 97 Then
                    lst_booty.Items.Add("Greater Electric Resistanct Shield:")
                End If

                If introll = 98 Then
                    lst_booty.Items.Add("Greater Fire Resistant Shield:")
                End If

                If introll = 99 Then
                    lst_booty.Items.Add("Greater Sonic Resistant Shield:")
                End If

                ' Major hand-off to doBonusShieldRollsMajor, followed by one more Major pass for
                ' the shield entry.
                If introll = 100 Then

                    doBonusShieldRollsMajor(2)
                    'add some more times in the loop
                    ctr = ctr + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds intTimes minor armour ability names to lst_booty, each ending with a comma, using the
    ''' same odds as the Minor branch of DoSpecialAbilityArmour. A roll of 100 lists nothing and is
    ''' replaced by two further rolls, so the list can grow past intTimes; with intTimes of 0 or
    ''' less the body never runs.
    ''' </summary>
    Private Sub doBonusArmourRollsMinor(ByVal intTimes As Integer)
        ' 1 to 25 Glammered 25%
        ' 26 to 32 Light Fortification 7%
        ' 33 to 52 Slick 20%
        ' 53 to 72 Shadow 20%
        ' 73 to 92 Silent Movement 20%
        ' 93 to 96 Spell Resistant(13) 4%
        ' 97 Improved Slick 1%
        ' 98 Improved Shadow 1%
        ' 99 Improved Silent Movements 1%
        ' 100 = DO ANOTHER ROLL

        Dim introll As Integer
        Dim ctr As Integer
        ctr = 1

        ' The counter is lowered inside the loop on a 100; VB reads it afresh at each Next, so the
        ' change alters how many passes remain while the upper bound stays fixed at intTimes.
        For ctr = 1 To intTimes
            ' Same d100 formula as the main routines, giving a whole number from 1 to 100 on each
            ' pass.
            introll = CInt(Int(Rnd() * 100 + 1))
            If introll >= 1 And introll <= 25 Then  '25% chance
                lst_booty.Items.Add("Glammered,")

            End If

            If introll >= 26 And introll <= 32 Then  '7% chance
                lst_booty.Items.Add("Light Fortification,")

            End If

            If introll >= 33 And introll <= 52 Then  '20% chance
                lst_booty.Items.Add("Slick,")

            End If

            If introll >= 53 And introll <= 72 Then  '20% chance
                lst_booty.Items.Add("Shadow,")

            End If

            If introll >= 73 And introll <= 92 Then  '20% chance
                lst_booty.Items.Add("Silent Movement,")

            End If

            If introll >= 93 And introll <= 96 Then  '4% chance
                ' Unlike the other Spell Resistant names, this bonus name carries no number in
                ' brackets.
                lst_booty.Items.Add("Spell Resistant,")

            End If

            If introll = 97 Then  '1% chance
                lst_booty.Items.Add("Improved Slick,")

            End If

            If introll = 98 Then  '1% chance
                lst_booty.Items.Add("Improved Shadow,")

            End If

            If introll = 99 Then  '1% chance
                lst_booty.Items.Add("Improved Silent Movement,")

            End If

            ' Lowering ctr by 2 lets Next raise it by only 1, so the loop resumes one step behind
            ' the pass that rolled 100. Example with intTimes = 2: a 100 at ctr = 1 sets ctr to
            ' -1, Next makes it 0, and passes 0, 1 and 2 follow, giving three names instead of
            ' two.
            If introll = 100 Then
                '*******do ANOTHER roll****************

                ctr = ctr - 2

            End If
        Next
    End Sub

    ''' <summary>
    ''' Medium counterpart of doBonusArmourRollsMinor: intTimes comma-terminated names drawn with
    ''' the odds of the Medium armour table, where 100 again means two more rolls in place of this
    ''' one.
    ''' </summary>
    Private Sub doBonusArmourRollsMedium(ByVal intTimes As Integer)

        Dim introll As Integer
        Dim ctr As Integer
        ctr = 1

        For ctr = 1 To intTimes


            introll = CInt(Int(Rnd() * 100 + 1))
            ' These ranges are the Medium armour table's ranges exactly; if one table's odds
            ' change, bonus picks and main picks only stay consistent when the other changes too.
            If introll >= 1 And introll <= 5 Then  ' 5% chance
                lst_booty.Items.Add("Glammered,")

            End If

            If introll >= 6 And introll <= 8 Then  ' 3% chance
                lst_booty.Items.Add("Light Fortification,")

            End If

            If introll >= 9 And introll <= 11 Then  ' 3% chance
                lst_booty.Items.Add("Slick,")

            End If

            If introll >= 12 And introll <= 14 Then  ' 3% chance
                lst_booty.Items.Add("Shadow,")

            End If

            If introll >= 15 And introll <= 17 Then  ' 3% chance
                lst_booty.Items.Add("Silent Movement,")

            End If

            If introll >= 18 And introll <= 19 Then  ' 2% chance
                lst_booty.Items.Add("Spell Resistant(13),")

            End If

            If introll >= 20 And introll <= 29 Then  ' 10% chance
                lst_booty.Items.Add("Improved Slick,")

            End If

            If introll >= 30 And introll <= 39 Then  ' 10% chance
                lst_booty.Items.Add("Improved Shadow,")

            End If

            If introll >= 40 And introll <= 49 Then  ' 10% chance
                lst_booty.Items.Add("Improved Silent Movement,")

            End If

            If introll >= 50 And introll <= 54 Then  ' 5% chance
                lst_booty.Items.Add("Acid Resistant,")

            End If

            If introll >= 55 And introll <= 59 Then  ' 5% chance
                lst_booty.Items.Add("Cold Resistant,")

            End If

            If introll >= 60 And introll <= 64 Then  ' 5% chance
                lst_booty.Items.Add("Electricity Resistant,")

            End If

            If introll >= 65 And introll <= 69 Then  ' 5% chance
                lst_booty.Items.Add("Fire Resistant,")

            End If

            If introll >= 70 And introll <= 74 Then  ' 5% chance
                lst_booty.Items.Add("Sonic Resistant,")

            End If

            If introll >= 75 And introll <= 79 Then  ' 5% chance
                lst_booty.Items.Add("Ghost Touch,")

            End If

            If introll >= 80 And introll <= 84 Then  ' 5% chance
                lst_booty.Items.Add("Invulnerablity,")

            End If

            If introll >= 85 And introll <= 89 Then  ' 5% chance
                lst_booty.Items.Add("Moderate Fortification,")

            End If

            If introll >= 90 And introll <= 94 Then  ' 5% chance
                lst_booty.Items.Add("Spell Resistant(15),")

            End If

            If introll >= 95 And introll <= 99 Then  '5% chance
                lst_booty.Items.Add("Wild,")

            End If

            ' Same rewind as the minor routine: the 100 is dropped and one extra name is added
            ' overall. Each further 100 rewinds again, so the loop keeps extending until enough
            ' non-100 rolls carry ctr past intTimes.
            If introll = 100 Then
                '*********do ANOTHER roll and add the bonus****************
                ctr = ctr - 2

            End If
        Next
    End Sub

    ''' <summary>
    ''' Major counterpart: intTimes names with the Major armour table's odds, each ending in a
    ''' comma; values 1 to 99 fall into disjoint ranges that miss none of them, and 100 rewinds the
    ''' counter for two more rolls.
    ''' </summary>
    Private Sub doBonusArmourRollsMajor(ByVal intTimes As Integer)
        Dim introll As Integer
        Dim ctr As Integer
        ctr = 1

        For ctr = 1 To intTimes
            introll = CInt(Int(Rnd() * 100 + 1))

            If introll >= 1 And introll <= 3 Then '3% chance
                lst_booty.Items.Add("Glammered,")

            End If

            If introll = 4 Then  ' 1% chance
                lst_booty.Items.Add("Light Fortification,")

            End If

            If introll >= 5 And introll <= 7 Then  '3% chance
                lst_booty.Items.Add("Improved Slick,")

            End If

            If introll >= 8 And introll <= 10 Then  '3% chance
                lst_booty.Items.Add("Improved Shadow,")

            End If

            If introll >= 11 And introll <= 13 Then  '3% chance
                lst_booty.Items.Add("Improved Silent Movement,")

            End If

            If introll >= 14 And introll <= 16 Then  '3% chance
                lst_booty.Items.Add("Acid Resistant,")

            End If

            If introll >= 17 And introll <= 19 Then  '3% chance
                lst_booty.Items.Add("Cold Resistant,")

            End If

            If introll >= 20 And introll <= 22 Then  '3% chance
                lst_booty.Items.Add("Electricity Resistant,")

            End If

            If introll >= 23 And introll <= 25 Then  '3% chance
                lst_booty.Items.Add("Fire Resistant,")

            End If

            If introll >= 26 And introll <= 28 Then  '3% chance
                lst_booty.Items.Add("Sonic Resistant,")

            End If

            If introll >= 29 And introll <= 33 Then  '5% chance
                lst_booty.Items.Add("Ghost Touch,")

            End If

            If introll >= 34 And introll <= 35 Then  '2% chance
                lst_booty.Items.Add("Invulnerablity,")

            End If

            If introll >= 36 And introll <= 40 Then  '5% chance
                lst_booty.Items.Add("Moderate Fortification,")

            End If

            If introll >= 41 And introll <= 42 Then  '2% chance
                lst_booty.Items.Add("Spell Resistant(15),")

            End If

            If introll = 43 Then  '1% chance
                lst_booty.Items.Add("Wild,")

            End If

            ' Values 44 to 88 hold nine blocks of five, the same layout as the Major branch of
            ' DoSpecialAbilityArmour.
            If introll >= 44 And introll <= 48 Then '5% chance
                lst_booty.Items.Add("Greater Slick,")

            End If

            If introll >= 49 And introll <= 53 Then  '5% chance
                lst_booty.Items.Add("Greater Shadow,")

            End If

            If introll >= 54 And introll <= 58 Then  '5% chance
                lst_booty.Items.Add("Greater Silent Moves,")

            End If

            If introll >= 59 And introll <= 63 Then  '5% chance
                lst_booty.Items.Add("Improved Acid Resistant,")

            End If

            If introll >= 64 And introll <= 68 Then  '5% chance
                lst_booty.Items.Add("Improved Cold Resistant,")

            End If

            If introll >= 69 And introll <= 73 Then  ' 5% chance
                lst_booty.Items.Add("Improved Electric Resistant,")

            End If

            If introll >= 74 And introll <= 78 Then  '5% chance
                lst_booty.Items.Add("Improved Fire Resistant,")

            End If

            If introll >= 79 And introll <= 83 Then  '5% chance
                lst_booty.Items.Add("Improved Sonic Resistant,")

            End If

            If introll >= 84 And introll <= 88 Then  '5% chance
                lst_booty.Items.Add("Spell Resistnce (17),")


            End If
            ' Etherealness and Undead Controlling each occupy a single number, as in the main
            ' Major table.
            If introll = 89 Then  '1% chance
                lst_booty.Items.Add("Etherealness,")


            End If
            If introll = 90 Then  '1% chance
                lst_booty.Items.Add("Undead Controlling,")

            End If

            If introll >= 91 And introll <= 92 Then  '2% chance
                lst_booty.Items.Add("Heavy Fortification,")

            End If

            If introll >= 93 And introll <= 94 Then  '2% chance
                lst_booty.Items.Add("Spell Resistant(19),")

            End If

            If introll = 95 Then  ' 1 % chance
                lst_booty.Items.Add("Greater Acid Resistanct,")

            End If

            If introll = 96 Then  ' 1 % chance
                lst_booty.Items.Add("Greater Cold Resistant,")

            End If

            If introll = 97 Then ' 1 % chance
                lst_booty.Items.Add("Greater Electric Resistanct,")

            End If
            If introll = 98 Then  ' 1 % chance
                lst_booty.Items.Add("Greater Fire Resistant,")

            End If

            If introll = 99 Then  ' 1 % chance
                lst_booty.Items.Add("Greater Sonic Resistant,")

            End If

            ' As in the other bonus routines, this 100 adds no name and rewinds ctr so that two
            ' further rolls take its place.
            If introll = 100 Then ' 1%
                '*********do ANOTHER roll and add the bonus****************

                ctr = ctr - 2

            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds intTimes minor shield ability names with the odds of the Minor shield table in
    ''' DoSpecialAbilityShield; it draws its own roll on each pass rather than reusing the caller's.
    ''' </summary>
    Private Sub DoBonusShieldRollsMinor(ByVal intTimes As Integer)
        Dim introll As Integer
        Dim ctr As Integer
        ctr = 1

        For ctr = 1 To intTimes
            introll = CInt(Int(Rnd() * 100 + 1))
            If introll >= 1 And introll <= 20 Then  '20% chance
                lst_booty.Items.Add("Arrow Catching,")

            End If

            If introll >= 21 And introll <= 40 Then  '20% chance
                lst_booty.Items.Add("Bashing,")

            End If

            If introll >= 41 And introll <= 52 Then  '12% chance
                lst_booty.Items.Add("Blinding,")

            End If

            If introll >= 53 And introll <= 72 Then  '20% chance
                lst_booty.Items.Add("Light Fortification,")

            End If

            If introll >= 73 And introll <= 92 Then  '20% chance
                lst_booty.Items.Add("Arrow Deflecting,")

            End If

            If introll >= 93 And introll <= 96 Then  '4% chance
                lst_booty.Items.Add("Animated,")

            End If

            If introll >= 97 And introll <= 99 Then  '3% chance
                lst_booty.Items.Add("Spell Resistance(13),")

            End If

            ' A 100 lists nothing and rewinds ctr by two, so Next repeats the previous counter
            ' value and two further rolls replace this one. Example: intTimes = 2 and a 100 at ctr
            ' = 2 sets ctr to 0; Next gives 1, and passes 1 and 2 run again.
            If introll = 100 Then
                ctr = ctr - 2

            End If
        Next
    End Sub

    ''' <summary>
    ''' Medium shield counterpart: intTimes names using the seventeen Medium shield ranges, each
    ''' name ending with a comma, with 100 rewinding the counter.
    ''' </summary>
    Private Sub DoBonusShieldRollsMedium(ByVal intTimes As Integer)
        Dim introll As Integer
        Dim ctr As Integer
        ctr = 1

        For ctr = 1 To intTimes

            introll = CInt(Int(Rnd() * 100 + 1))
            If introll >= 1 And introll <= 10 Then  '10% chance
                lst_booty.Items.Add("Arrow Catching,")

            End If

            If introll >= 11 And introll <= 20 Then  '10% chance
                lst_booty.Items.Add("Bashing,")


            End If

            If introll >= 21 And introll <= 25 Then  '5% chance
                lst_booty.Items.Add("Blinding,")


            End If

            If introll >= 26 And introll <= 40 Then  '15% chance
                lst_booty.Items.Add("Light Fortification,")


            End If

            If introll >= 41 And introll <= 50 Then  '10% chance
                lst_booty.Items.Add("Arrow Deflection,")

            End If

            If introll >= 51 And introll <= 57 Then  '7% chance
                lst_booty.Items.Add("Animated,")


            End If

            If introll >= 58 And introll <= 59 Then  '2% chance
                lst_booty.Items.Add("Spell Resistance(13),")

            End If

            ' Values 60 to 79 again form five blocks of four, one per resistance name.
            If introll >= 60 And introll <= 63 Then  '4% chance
                lst_booty.Items.Add("Acid Resistance,")

            End If

            If introll >= 64 And introll <= 67 Then  '4% chance
                lst_booty.Items.Add("Cold Resistance,")

            End If

            If introll >= 68 And introll <= 71 Then  '4% chance
                lst_booty.Items.Add("Electric Resistant,")

            End If

            If introll >= 72 And introll <= 75 Then  '4% chance
                lst_booty.Items.Add("Fire Resistant,")

            End If

            If introll >= 76 And introll <= 79 Then  '4% chance
                lst_booty.Items.Add("Sonic Resistant,")

            End If

            If introll >= 80 And introll <= 85 Then  '6% chance
                lst_booty.Items.Add("Ghost Touch,")


            End If

            If introll >= 86 And introll <= 95 Then  '10% chance
                lst_booty.Items.Add("Moderate Fortification,")


            End If

            If introll >= 96 And introll <= 98 Then  '3% chance
                lst_booty.Items.Add("Spell Resistance(15),")

            End If

            If introll = 99 Then  '1% chance
                lst_booty.Items.Add("Wild,")

            End If

            ' Same rewind as DoBonusShieldRollsMinor: ctr - 2 followed by Next's +1 puts the loop
            ' one step back, adding one name beyond intTimes for each 100 rolled.
            If introll = 100 Then
                ctr = ctr - 2

            End If
        Next
    End Sub

    ''' <summary>
    ''' Major shield counterpart, written with intRolled and intLoop; VB identifiers ignore case, so
    ''' Lst_Booty here is the same lst_booty member used elsewhere in this class.
    ''' </summary>
    Private Sub doBonusShieldRollsMajor(ByVal intTimes As Integer)
        Dim intRolled As Integer
        Dim intLoop As Integer

        For intLoop = 1 To intTimes
            intRolled = CInt(Int(Rnd() * 100 + 1))

            ' The ranges match the Major branch of DoSpecialAbilityShield one for one, from Arrow
            ' Catching at 1 to 5 through Greater Sonic Resistant at 99, with no gaps or overlaps.
            If intRolled >= 1 And intRolled <= 5 Then
                Lst_Booty.Items.Add("Arrow Catching,")
            End If

            If intRolled >= 6 And intRolled <= 8 Then
                Lst_Booty.Items.Add("Bashing,")
            End If

            If intRolled >= 9 And intRolled <= 10 Then
                Lst_Booty.Items.Add("Blinding,")
            End If

            If intRolled >= 11 And intRolled <= 15 Then
                Lst_Booty.Items.Add("Light Fortification,")
            End If

            If intRolled >= 16 And intRolled <= 20 Then
                Lst_Booty.Items.Add("Arrow Deflection,")
            End If

            If intRolled >= 21 And intRolled <= 25 Then
                Lst_Booty.Items.Add("Animated,")
            End If

            If intRolled >= 26 And intRolled <= 28 Then
                Lst_Booty.Items.Add("Acid Resistant,")
            End If

            If intRolled >= 29 And intRolled <= 31 Then
                Lst_Booty.Items.Add("Cold Resistant,")
            End If

            If intRolled >= 32 And intRolled <= 34 Then
                Lst_Booty.Items.Add("Electric Resistant,")
            End If

            If intRolled >= 35 And intRolled <= 37 Then
                Lst_Booty.Items.Add("Fire Resistant,")
            End If

            If intRolled >= 38 And intRolled <= 40 Then
                Lst_Booty.Items.Add("Sonic Resistant,")
            End If

            If intRolled >= 41 And intRolled <= 46 Then
                Lst_Booty.Items.Add("Ghost Touch,")
            End If

            If intRolled >= 47 And intRolled <= 56 Then
                Lst_Booty.Items.Add("Moderate Fortification,")
            End If

            If intRolled >= 57 And intRolled <= 58 Then
                Lst_Booty.Items.Add("Spell Resistant(15),")
            End If

            If intRolled = 59 Then
                Lst_Booty.Items.Add("Wild,")
            End If

            If intRolled >= 60 And intRolled <= 64 Then
                Lst_Booty.Items.Add("Improved Acid Resistance,")
            End If

            If intRolled >= 65 And intRolled <= 69 Then
                Lst_Booty.Items.Add("Improved Cold Resistance,")
            End If

            If intRolled >= 70 And intRolled <= 74 Then
                Lst_Booty.Items.Add("Improved Electric Resistance,")
            End If

            If intRolled >= 75 And intRolled <= 79 Then
                Lst_Booty.Items.Add("Improved Fire Resistance,")
            End If

            If intRolled >= 80 And intRolled <= 84 Then
                Lst_Booty.Items.Add("Improved Sonic Resistant,")
            End If

            If intRolled >= 85 And intRolled <= 86 Then
                Lst_Booty.Items.Add("Spell Resistant(17),")
            End If

            If intRolled = 87 Then
                Lst_Booty.Items.Add("Undead Controlling,")
            End If

            ' Heavy Fortification spans four numbers, 88 to 91, the widest range above 84 in this
            ' table.
            If intRolled >= 88 And intRolled <= 91 Then
                Lst_Booty.Items.Add("Heavy Fortification,")
            End If

            If intRolled >= 92 And intRolled <= 93 Then
                Lst_Booty.Items.Add("Reflecting,")
            End If

            If intRolled = 94 Then
                Lst_Booty.Items.Add("Spell Resistant(19),")
            End If

            If intRolled = 95 Then
                Lst_Booty.Items.Add("Greater Acid Resistanct,")
            End If

            If intRolled = 96 Then
                Lst_Booty.Items.Add("Greater Cold Resistant,")
            End If

            If intRolled = 97 Then
                Lst_Booty.Items.Add("Greater Electric Resistanct,")
            End If

            If intRolled = 98 Then
                Lst_Booty.Items.Add("Greater Fire Resistant,")
            End If

            If intRolled = 99 Then
                Lst_Booty.Items.Add("Greater Sonic Resistant,")
            End If

            ' A 100 adds no name and instead rewinds the counter for two more rolls.
            If intRolled = 100 Then
                ' Same rewind written with a compound operator: with intTimes = 2 and a 100 at
                ' intLoop = 1, intLoop becomes -1, Next makes it 0, and passes 0, 1 and 2 follow.
                intLoop -= 2
            End If
        Next
    End Sub

End Class
