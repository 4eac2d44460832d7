Option Strict Off
Option Explicit On
Partial Public Class Developer
	Inherits Form
#Region "Develop"
	''' <summary>
	''' Updates each visible visiting player's ratings from their season totals, shows each change
	''' in the even grid columns and the new values in the odd columns. Each call moves a blended
	''' rating a quarter of the way toward the season figure, so a second call with the same totals
	''' moves it again.
	''' </summary>
	Private Sub goDEVELOP()

		' Step 11 visits the defence slot of each of the twelve players: 31, 42, 53 and so on up
		' to 152.
		Dim x As Integer
		'set limit
		For x = 31 To 152 Step 11
			' Caps the stored defence at 20 before any change is measured against it. This runs
			' for hidden rows too, so their defence column can still drop to 20.
			If vraw(x) > 20 Then vraw(x) = 20
		Next

		'computing formula
		Dim sum As Decimal = 0
		' Holds the change shown in the grid. It is the new rounded value minus the stored value.
		Dim sumr As Decimal = 0
		' e is the new defence and f is its whole-number change. Both stay integers because
		' defence is not blended.
		Dim e, f As Integer
		' e and f get fresh values inside each visible row before any cell or slot reads them, so
		' these starting zeros never reach the grid or the stored slots.
		e = 0
		' f is the defence change for one row only. It is recomputed from that row's e before
		' being shown, so a value left over from an earlier row is never displayed in a later
		' row's defence cell.
		f = 0

		' This row's ratings sit in vraw 24 to 32 (points, two-point %, three-point %, free-throw
		' %, rebounds, blocks, steals, defence, fouls) and in vraw 160 (assists). Their change
		' cells are columns 4 to 22 in steps of 2 on grid row 0.
		If GP1.Visible = True And FGM1.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(24)) * 3) + CDec(CInt(PPG1.Text) / CInt(GP1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' The change must be taken before the stored value is overwritten below. Otherwise it
			' would always be zero.
			sumr = sum - CDec(vraw(24))
			' sumr is a Decimal difference of two Decimals rounded to one place, so the three-way
			' test is exact. A blend that rounds back onto the old value gives exactly zero, not a
			' tiny remainder. For example, 360 points over 20 games is 18.0; with old 18.0, (54 +
			' 18) / 4 = 18.0, and this row shows a black "--".
			If sumr < 0 Then
				' A negative Decimal already carries its minus sign, so no prefix is added.
				Visitorteam.Item(4, 0).Value = sumr
				' Red marks a fall for every rating in this method except fouls, whose colours are
				' swapped further down. The colour is set on this cell's own Style, so it stays on
				' cell (4, 0) until a later call writes another colour there.
				Visitorteam.Item(4, 0).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				' A positive change gets an explicit "+" so it reads as a gain, for example
				' "+0.5".
				Visitorteam.Item(4, 0).Value = "+" & CStr(sumr)
				' This branch stores a String in the cell, while the red branch stores the Decimal
				' itself. Code that reads the change cells back must therefore accept either type.
				' A gain of 0.5 is stored as the text "+0.5".
				Visitorteam.Item(4, 0).Style.ForeColor = Color.Green
			Else
				' A zero change occurs when the blend rounds back onto the old value.
				Visitorteam.Item(4, 0).Value = "--"
				' The skipped-rating branches and hidden rows write this same black "--". In a
				' change column it can therefore mean no movement, no data to blend, or no visible
				' player.
				Visitorteam.Item(4, 0).Style.ForeColor = Color.Black
			End If
			' The value is written back as text with CStr and read next time with CDec. Both use
			' the current culture, so the decimal separator round-trips.
			vraw(24) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA1.Text) - CInt(THREEA1.Text) > 0 Then
				' Two-point % counts only non-three attempts. For example, FGM 50, 3PM 10, FGA
				' 120, 3PA 40 gives 40 / 80 = 50; with old 40.0, (120 + 50) / 4 = 42.5.
				sum = Math.Round(((CDec(vraw(25)) * 3) + 100 * CDec((CInt(FGM1.Text) - CInt(THREEM1.Text)) / (CInt(FGA1.Text) - CInt(THREEA1.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				' Carrying the existing example on: old 40.0 becomes 42.5, so the change is 42.5 -
				' 40.0 = 2.5, shown as "+2.5" in green. The subtraction must read slot 25 before
				' the write at the end of this branch.
				sumr = sum - CDec(vraw(25))
				If sumr < 0 Then
					Visitorteam.Item(6, 0).Value = sumr
					Visitorteam.Item(6, 0).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 0).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 0).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 0).Value = "--"
					Visitorteam.Item(6, 0).Style.ForeColor = Color.Black
				End If
				' Slot 25 is written only inside this branch. When the row has no two-point
				' attempts, the slot keeps its old value, and the display section at the end puts
				' that unchanged value in column 5.
				vraw(25) = CStr(sum)
			Else
				' With no two-point attempts, the stored rating is kept and "--" is shown. This
				' also avoids dividing by zero.
				Visitorteam.Item(6, 0).Value = "--"
				' sum still holds the points blend from above at this point. Nothing here stores
				' or shows it, so the stale value cannot leak into the two-point slot.
				Visitorteam.Item(6, 0).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA1.Text) > 5 Then
				' Three-point % changes only after at least 6 attempts. With 5 or fewer, even 5 of
				' 5 leaves the rating as it was.
				sum = Math.Round(((CDec(vraw(26)) * 3) + 100 * CDec(CInt(THREEM1.Text) / CInt(THREEA1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				' Example: 14 of 40 threes is 35; with old 33.0, (99 + 35) / 4 = 33.5, so the
				' change is +0.5 and the cell turns green.
				sumr = sum - CDec(vraw(26))
				If sumr < 0 Then
					Visitorteam.Item(8, 0).Value = sumr
					Visitorteam.Item(8, 0).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 0).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 0).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 0).Value = "--"
					Visitorteam.Item(8, 0).Style.ForeColor = Color.Black
				End If
				' This write sits inside the threshold test. A player whose three-point attempts
				' stay at five or fewer therefore keeps the same stored value on every call,
				' however many calls are made.
				vraw(26) = CStr(sum)
			Else
				' No division happens on this path, so only THREEA1 has to convert to a whole
				' number here. An attempts total of zero or less also lands here.
				Visitorteam.Item(8, 0).Value = "--"
				Visitorteam.Item(8, 0).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA1.Text) > 0 Then
				' Example: 45 of 60 gives 75; with old 71.0, (213 + 75) / 4 = 72.0. With no
				' attempts, the rating is kept.
				sum = Math.Round(((CDec(vraw(27)) * 3) + 100 * CDec(CInt(FTM1.Text) / CInt(FTA1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				' Carrying the existing free-throw example on, the change is 72.0 - 71.0 = 1.0,
				' shown with a plus sign in green.
				sumr = sum - CDec(vraw(27))
				If sumr < 0 Then
					Visitorteam.Item(10, 0).Value = sumr
					Visitorteam.Item(10, 0).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 0).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 0).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 0).Value = "--"
					Visitorteam.Item(10, 0).Style.ForeColor = Color.Black
				End If
				vraw(27) = CStr(sum)
			Else
				' A free-throw attempts total of zero or less comes here before FTM1 is read or
				' any division is made, so the free-throw formula above never sees a zero divisor.
				Visitorteam.Item(10, 0).Value = "--"
				Visitorteam.Item(10, 0).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(28)) * 3) + CDec(CInt(REB1.Text) / CInt(GP1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Rebounds per game use the same blend. For example, 150 over 20 games is 7.5; with
			' old 6.0, (18 + 7.5) / 4 = 6.375, which becomes 6.4.
			sumr = sum - CDec(vraw(28))
			' With the rebound example above, 6.4 - 6.0 gives a change of 0.4, shown as "+0.4" in
			' green. Rebounds have no guard, unlike the three percentage ratings, so they are
			' blended on every call for a visible row.
			If sumr < 0 Then
				Visitorteam.Item(12, 0).Value = sumr
				Visitorteam.Item(12, 0).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 0).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 0).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 0).Value = "--"
				Visitorteam.Item(12, 0).Style.ForeColor = Color.Black
			End If
			' The rebound slot plays no part in the defence step. Only the block and steal slots
			' below feed it.
			vraw(28) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(29)) * 3) + CDec(CInt(BLOCK1.Text) / CInt(GP1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 16 blocks in 20 games is 0.8; with old 0.4, (1.2 + 0.8) / 4 = 0.5, a change
			' of +0.1.
			sumr = sum - CDec(vraw(29))
			If sumr < 0 Then
				Visitorteam.Item(14, 0).Value = sumr
				Visitorteam.Item(14, 0).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 0).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 0).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 0).Value = "--"
				Visitorteam.Item(14, 0).Style.ForeColor = Color.Black
			End If
			' The block value written here is read back a few lines below to rebuild defence. This
			' assignment has to stay ahead of the defence step; placed after it, defence would use
			' the previous call's block.
			vraw(29) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(30)) * 3) + CDec(CInt(STEAL1.Text) / CInt(GP1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 30 steals in 20 games is 1.5; with old 1.1, (3.3 + 1.5) / 4 = 1.2, a change
			' of +0.1.
			sumr = sum - CDec(vraw(30))
			If sumr < 0 Then
				Visitorteam.Item(16, 0).Value = sumr
				Visitorteam.Item(16, 0).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 0).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 0).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 0).Value = "--"
				Visitorteam.Item(16, 0).Style.ForeColor = Color.Black
			End If
			' The defence step multiplies this stored value by 10. Under Option Strict Off the
			' product is worked out by converting the stored text to a number with the current
			' culture, the same culture CStr used when writing it.
			vraw(30) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(29) * 10) + CInt(vraw(30) * 10)
			' Defence is rebuilt from the block and steal values just stored, so it must stay
			' after both of those updates. For example, 0.8 blocks and 1.3 steals give 8 + 13 =
			' 21, which is capped to 20.
			If e > 20 Then e = 20
			' The old defence is already at most 20 because of the clamp at the top. For example,
			' new 20 against old 17 shows "+3".
			f = e - CInt(vraw(31))
			' With this row's example results, block 0.5 and steal 1.2 give 5 + 12 = 17. An old
			' defence of 17 then shows "--", and an old defence of 19 shows -2 in red. Each
			' product is a one-decimal value times 10, so CInt only removes any floating-point
			' error left in it.
			If f < 0 Then
				Visitorteam.Item(18, 0).Value = f
				Visitorteam.Item(18, 0).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				' A gain is written as text with an explicit plus, such as "+3", while a loss is
				' stored as the Integer itself. The cell therefore holds either an Integer or a
				' String.
				Visitorteam.Item(18, 0).Value = "+" & CStr(f)
				Visitorteam.Item(18, 0).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 0).Value = "--"
				Visitorteam.Item(18, 0).Style.ForeColor = Color.Black
			End If
			' Defence is stored as a whole number, not with one decimal like the blended ratings.
			vraw(31) = CStr(e)

			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(32)) * 3) + CDec(CInt(FOUL1.Text) / CInt(GP1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Fouls per game use the same blend. For example, 60 over 20 games is 3.0; with old
			' 2.0, (6 + 3) / 4 = 2.25, which becomes 2.3.
			sumr = sum - CDec(vraw(32))
			' With the example above, the change is 2.3 - 2.0 = 0.3, shown as "+0.3". The colours
			' are reversed for fouls, so this rise is painted red.
			If sumr < 0 Then
				Visitorteam.Item(20, 0).Value = sumr
				' Colours are reversed for fouls. Fewer fouls is shown green and more fouls red.
				Visitorteam.Item(20, 0).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 0).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 0).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 0).Value = "--"
				Visitorteam.Item(20, 0).Style.ForeColor = Color.Black
			End If
			' The foul slot is the last rating in this row's run. The next row's run starts at 35,
			' eleven slots after 24, and this method neither reads nor writes slots 33 and 34.
			vraw(32) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(160)) * 3) + CDec(CInt(ASSIST1.Text) / CInt(GP1.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Assists per game are stored apart from the 11-slot block, at 160 plus 3 per player.
			' They use the same blend.
			sumr = sum - CDec(vraw(160))
			' Example: 100 assists in 20 games is 5.0; with old 4.2, (12.6 + 5) / 4 = 4.4, a
			' change of +0.2 shown in green.
			If sumr < 0 Then
				Visitorteam.Item(22, 0).Value = sumr
				Visitorteam.Item(22, 0).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 0).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 0).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 0).Value = "--"
				Visitorteam.Item(22, 0).Style.ForeColor = Color.Black
			End If
			' The assists slot is the last one written for this row. The next row's assists slot
			' is three further on, at 163.
			vraw(160) = CStr(sum)
		Else
			' Hidden row: all ten change cells are reset, so results from an earlier call do not
			' linger.
			Visitorteam.Item(4, 0).Value = "--"
			Visitorteam.Item(4, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 0).Value = "--"
			Visitorteam.Item(6, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 0).Value = "--"
			Visitorteam.Item(8, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 0).Value = "--"
			Visitorteam.Item(10, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 0).Value = "--"
			Visitorteam.Item(12, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 0).Value = "--"
			Visitorteam.Item(14, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 0).Value = "--"
			Visitorteam.Item(16, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 0).Value = "--"
			Visitorteam.Item(18, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 0).Value = "--"
			Visitorteam.Item(20, 0).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 0).Value = "--"
			Visitorteam.Item(22, 0).Style.ForeColor = Color.Black
		End If

		' Second player: the same steps on grid row 1, with slots 35 to 43 and 163.
		If GP2.Visible = True And FGM2.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(35)) * 3) + CDec(CInt(PPG2.Text) / CInt(GP2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' If GP2 is 0, the Integer division gives a Double infinity or NaN, and CDec raises an
			' OverflowException for it. The method then stops with the earlier rows already
			' updated and the later ones untouched.
			sumr = sum - CDec(vraw(35))
			If sumr < 0 Then
				Visitorteam.Item(4, 1).Value = sumr
				Visitorteam.Item(4, 1).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 1).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 1).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 1).Value = "--"
				Visitorteam.Item(4, 1).Style.ForeColor = Color.Black
			End If
			' Example: 300 points in 25 games is 12.0; with old 14.0, (42 + 12) / 4 = 13.5. The
			' change shown above is then -0.5 in red, and slot 35 now holds 13.5.
			vraw(35) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA2.Text) - CInt(THREEA2.Text) > 0 Then
				' If THREEA2 is larger than FGA2, the difference is negative, the test fails and
				' the two-point rating is left as stored. Only a positive count of non-three
				' attempts reaches the division.
				sum = Math.Round(((CDec(vraw(36)) * 3) + 100 * CDec((CInt(FGM2.Text) - CInt(THREEM2.Text)) / (CInt(FGA2.Text) - CInt(THREEA2.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				' The condition and the formula each convert FGA2 and THREEA2 from the same Text,
				' so the divisor used here is the positive count the test just checked.
				sumr = sum - CDec(vraw(36))
				If sumr < 0 Then
					Visitorteam.Item(6, 1).Value = sumr
					Visitorteam.Item(6, 1).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 1).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 1).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 1).Value = "--"
					Visitorteam.Item(6, 1).Style.ForeColor = Color.Black
				End If
				vraw(36) = CStr(sum)
			Else
				Visitorteam.Item(6, 1).Value = "--"
				Visitorteam.Item(6, 1).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA2.Text) > 5 Then
				' Example: 6 made from exactly 6 attempts is 100; with old 30.0, (90 + 100) / 4 =
				' 47.5. A small sample just past the threshold can therefore add 17.5 in one call.
				sum = Math.Round(((CDec(vraw(37)) * 3) + 100 * CDec(CInt(THREEM2.Text) / CInt(THREEA2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(37))
				If sumr < 0 Then
					Visitorteam.Item(8, 1).Value = sumr
					Visitorteam.Item(8, 1).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 1).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 1).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 1).Value = "--"
					Visitorteam.Item(8, 1).Style.ForeColor = Color.Black
				End If
				vraw(37) = CStr(sum)
			Else
				Visitorteam.Item(8, 1).Value = "--"
				Visitorteam.Item(8, 1).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA2.Text) > 0 Then
				' Example: 20 of 40 is 50; with old 80.0, (240 + 50) / 4 = 72.5, a change of -7.5
				' shown in red.
				sum = Math.Round(((CDec(vraw(38)) * 3) + 100 * CDec(CInt(FTM2.Text) / CInt(FTA2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(38))
				If sumr < 0 Then
					Visitorteam.Item(10, 1).Value = sumr
					Visitorteam.Item(10, 1).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 1).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 1).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 1).Value = "--"
					Visitorteam.Item(10, 1).Style.ForeColor = Color.Black
				End If
				vraw(38) = CStr(sum)
			Else
				Visitorteam.Item(10, 1).Value = "--"
				Visitorteam.Item(10, 1).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(39)) * 3) + CDec(CInt(REB2.Text) / CInt(GP2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 90 rebounds in 30 games is 3.0; with old 3.0, (9 + 3) / 4 = 3.0, so the
			' change is exactly zero and the cell shows a black "--".
			sumr = sum - CDec(vraw(39))
			If sumr < 0 Then
				Visitorteam.Item(12, 1).Value = sumr
				Visitorteam.Item(12, 1).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 1).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 1).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 1).Value = "--"
				Visitorteam.Item(12, 1).Style.ForeColor = Color.Black
			End If
			vraw(39) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(40)) * 3) + CDec(CInt(BLOCK2.Text) / CInt(GP2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 5 blocks in 20 games is 0.25; with old 0.1, (0.3 + 0.25) / 4 = 0.1375,
			' which rounds to 0.1, so the change is zero.
			sumr = sum - CDec(vraw(40))
			If sumr < 0 Then
				Visitorteam.Item(14, 1).Value = sumr
				Visitorteam.Item(14, 1).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 1).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 1).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 1).Value = "--"
				Visitorteam.Item(14, 1).Style.ForeColor = Color.Black
			End If
			vraw(40) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(41)) * 3) + CDec(CInt(STEAL2.Text) / CInt(GP2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example of the midpoint rule: old 0.2 and 8 steals in 20 games (0.4) give (0.6 +
			' 0.4) / 4 = 0.25. AwayFromZero rounds that up to 0.3 rather than to the even 0.2, a
			' change of +0.1.
			sumr = sum - CDec(vraw(41))
			If sumr < 0 Then
				Visitorteam.Item(16, 1).Value = sumr
				Visitorteam.Item(16, 1).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 1).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 1).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 1).Value = "--"
				Visitorteam.Item(16, 1).Style.ForeColor = Color.Black
			End If
			vraw(41) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(40) * 10) + CInt(vraw(41) * 10)
			' Same defence rule: the new block and steal times 10, capped at 20. It must follow
			' their updates above.
			If e > 20 Then e = 20
			' With the two results above as this row's block and steal, 0.1 and 0.3 give 1 + 3 =
			' 4. An old defence of 6 then shows -2 in red.
			f = e - CInt(vraw(42))
			If f < 0 Then
				Visitorteam.Item(18, 1).Value = f
				Visitorteam.Item(18, 1).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 1).Value = "+" & CStr(f)
				Visitorteam.Item(18, 1).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 1).Value = "--"
				Visitorteam.Item(18, 1).Style.ForeColor = Color.Black
			End If
			' The stored defence is an integer string such as "4", so CInt reads it back exactly
			' on the next call, and the display section puts it in column 17.
			vraw(42) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(43)) * 3) + CDec(CInt(FOUL2.Text) / CInt(GP2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 50 fouls in 25 games is 2.0; with old 2.4, (7.2 + 2) / 4 = 2.3, a change of
			' -0.1 painted green.
			sumr = sum - CDec(vraw(43))
			If sumr < 0 Then
				Visitorteam.Item(20, 1).Value = sumr
				' Reversed colours, as for the first player's fouls.
				Visitorteam.Item(20, 1).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 1).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 1).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 1).Value = "--"
				Visitorteam.Item(20, 1).Style.ForeColor = Color.Black
			End If
			vraw(43) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(163)) * 3) + CDec(CInt(ASSIST2.Text) / CInt(GP2.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: no assists in 10 games gives 0.0; with old 1.0, (3 + 0) / 4 = 0.75, which
			' rounds away from zero to 0.8, a change of -0.2. A season with zero assists still
			' pulls the rating down.
			sumr = sum - CDec(vraw(163))
			If sumr < 0 Then
				Visitorteam.Item(22, 1).Value = sumr
				Visitorteam.Item(22, 1).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 1).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 1).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 1).Value = "--"
				Visitorteam.Item(22, 1).Style.ForeColor = Color.Black
			End If
			vraw(163) = CStr(sum)
		Else
			' Reached when GP2 or FGM2 is hidden. Slots 35 to 43 and 163 are not written here, so
			' the values shown for row 1 at the end are the stored ones.
			Visitorteam.Item(4, 1).Value = "--"
			Visitorteam.Item(4, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 1).Value = "--"
			Visitorteam.Item(6, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 1).Value = "--"
			Visitorteam.Item(8, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 1).Value = "--"
			Visitorteam.Item(10, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 1).Value = "--"
			Visitorteam.Item(12, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 1).Value = "--"
			Visitorteam.Item(14, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 1).Value = "--"
			Visitorteam.Item(16, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 1).Value = "--"
			Visitorteam.Item(18, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 1).Value = "--"
			Visitorteam.Item(20, 1).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 1).Value = "--"
			Visitorteam.Item(22, 1).Style.ForeColor = Color.Black
		End If

		' Third player: grid row 2, slots 46 to 54 and 166.
		If GP3.Visible = True And FGM3.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(46)) * 3) + CDec(CInt(PPG3.Text) / CInt(GP3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 points in 1 game gives 0.0; with old 10.0, (30 + 0) / 4 = 7.5, so one
			' call with a single quiet game takes 2.5 off this rating. The number of games only
			' scales the season figure; the quarter weight stays the same.
			sumr = sum - CDec(vraw(46))
			If sumr < 0 Then
				Visitorteam.Item(4, 2).Value = sumr
				Visitorteam.Item(4, 2).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 2).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 2).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 2).Value = "--"
				Visitorteam.Item(4, 2).Style.ForeColor = Color.Black
			End If
			vraw(46) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA3.Text) - CInt(THREEA3.Text) > 0 Then
				sum = Math.Round(((CDec(vraw(47)) * 3) + 100 * CDec((CInt(FGM3.Text) - CInt(THREEM3.Text)) / (CInt(FGA3.Text) - CInt(THREEA3.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				' Example: FGM 30, 3PM 0, FGA 60, 3PA 0 gives 30 / 60 = 50; with old 50.0 the
				' blend stays at 50.0. The cell shows a black "--" even though this branch ran.
				sumr = sum - CDec(vraw(47))
				If sumr < 0 Then
					Visitorteam.Item(6, 2).Value = sumr
					Visitorteam.Item(6, 2).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 2).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 2).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 2).Value = "--"
					Visitorteam.Item(6, 2).Style.ForeColor = Color.Black
				End If
				vraw(47) = CStr(sum)
			Else
				Visitorteam.Item(6, 2).Value = "--"
				Visitorteam.Item(6, 2).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA3.Text) > 5 Then
				' The Integer / yields a Double before CDec. For example, 7 of 21 is about 0.3333,
				' or about 33.33; with old 36.0, (108 + 33.33) / 4 is about 35.33, which rounds to
				' 35.3, a change of -0.7.
				sum = Math.Round(((CDec(vraw(48)) * 3) + 100 * CDec(CInt(THREEM3.Text) / CInt(THREEA3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(48))
				If sumr < 0 Then
					Visitorteam.Item(8, 2).Value = sumr
					Visitorteam.Item(8, 2).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 2).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 2).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 2).Value = "--"
					Visitorteam.Item(8, 2).Style.ForeColor = Color.Black
				End If
				vraw(48) = CStr(sum)
			Else
				Visitorteam.Item(8, 2).Value = "--"
				Visitorteam.Item(8, 2).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA3.Text) > 0 Then
				' Example: 10 of 10 is 100; with old 90.0, (270 + 100) / 4 = 92.5, a change of
				' +2.5.
				sum = Math.Round(((CDec(vraw(49)) * 3) + 100 * CDec(CInt(FTM3.Text) / CInt(FTA3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(49))
				If sumr < 0 Then
					Visitorteam.Item(10, 2).Value = sumr
					Visitorteam.Item(10, 2).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 2).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 2).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 2).Value = "--"
					Visitorteam.Item(10, 2).Style.ForeColor = Color.Black
				End If
				vraw(49) = CStr(sum)
			Else
				Visitorteam.Item(10, 2).Value = "--"
				Visitorteam.Item(10, 2).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(50)) * 3) + CDec(CInt(REB3.Text) / CInt(GP3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 rebounds in 12 games with old 0.2 gives 0.6 / 4 = 0.15, which rounds away
			' from zero to 0.2. The rating stays at 0.2 and shows "--", so a small value can stop
			' falling this way even with zero totals.
			sumr = sum - CDec(vraw(50))
			If sumr < 0 Then
				Visitorteam.Item(12, 2).Value = sumr
				Visitorteam.Item(12, 2).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 2).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 2).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 2).Value = "--"
				Visitorteam.Item(12, 2).Style.ForeColor = Color.Black
			End If
			vraw(50) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(51)) * 3) + CDec(CInt(BLOCK3.Text) / CInt(GP3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 blocks with old 0.1 gives 0.3 / 4 = 0.075, which rounds to 0.1. With
			' non-negative totals, a stored 0.1 therefore cannot drop to 0.0 through this blend.
			sumr = sum - CDec(vraw(51))
			If sumr < 0 Then
				Visitorteam.Item(14, 2).Value = sumr
				Visitorteam.Item(14, 2).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 2).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 2).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 2).Value = "--"
				Visitorteam.Item(14, 2).Style.ForeColor = Color.Black
			End If
			vraw(51) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(52)) * 3) + CDec(CInt(STEAL3.Text) / CInt(GP3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 25 steals in 10 games is 2.5; with old 1.5, (4.5 + 2.5) / 4 = 1.75, which
			' rounds away from zero to 1.8, a change of +0.3.
			sumr = sum - CDec(vraw(52))
			If sumr < 0 Then
				Visitorteam.Item(16, 2).Value = sumr
				Visitorteam.Item(16, 2).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 2).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 2).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 2).Value = "--"
				Visitorteam.Item(16, 2).Style.ForeColor = Color.Black
			End If
			vraw(52) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(51) * 10) + CInt(vraw(52) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' Defence replaces the stored value instead of blending into it, so it can move a long
			' way in one call. For example, block 0.1 and steal 0.0 give 1, and against an old
			' defence of 20 the cell shows -19.
			f = e - CInt(vraw(53))
			If f < 0 Then
				Visitorteam.Item(18, 2).Value = f
				Visitorteam.Item(18, 2).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 2).Value = "+" & CStr(f)
				Visitorteam.Item(18, 2).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 2).Value = "--"
				Visitorteam.Item(18, 2).Style.ForeColor = Color.Black
			End If
			vraw(53) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(54)) * 3) + CDec(CInt(FOUL3.Text) / CInt(GP3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 80 fouls in 20 games is 4.0; with old 3.0, (9 + 4) / 4 = 3.25, which rounds
			' away from zero to 3.3, shown as "+0.3" in red.
			sumr = sum - CDec(vraw(54))
			If sumr < 0 Then
				Visitorteam.Item(20, 2).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 2).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 2).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 2).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 2).Value = "--"
				Visitorteam.Item(20, 2).Style.ForeColor = Color.Black
			End If
			vraw(54) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(166)) * 3) + CDec(CInt(ASSIST3.Text) / CInt(GP3.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 45 assists in 15 games is 3.0; with old 3.4, (10.2 + 3) / 4 = 3.3, a change
			' of -0.1 shown in red. A fall in assists keeps the usual red, unlike fouls.
			sumr = sum - CDec(vraw(166))
			If sumr < 0 Then
				Visitorteam.Item(22, 2).Value = sumr
				Visitorteam.Item(22, 2).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 2).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 2).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 2).Value = "--"
				Visitorteam.Item(22, 2).Style.ForeColor = Color.Black
			End If
			vraw(166) = CStr(sum)
		Else
			' The ten reset pairs mirror the ten rating steps above. A new rating column would
			' need a matching pair here so that its change cell is also cleared for hidden rows.
			Visitorteam.Item(4, 2).Value = "--"
			Visitorteam.Item(4, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 2).Value = "--"
			Visitorteam.Item(6, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 2).Value = "--"
			Visitorteam.Item(8, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 2).Value = "--"
			Visitorteam.Item(10, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 2).Value = "--"
			Visitorteam.Item(12, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 2).Value = "--"
			Visitorteam.Item(14, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 2).Value = "--"
			Visitorteam.Item(16, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 2).Value = "--"
			Visitorteam.Item(18, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 2).Value = "--"
			Visitorteam.Item(20, 2).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 2).Value = "--"
			Visitorteam.Item(22, 2).Style.ForeColor = Color.Black
		End If

		' Fourth player: grid row 3, slots 57 to 65 and 169.
		If GP4.Visible = True And FGM4.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(57)) * 3) + CDec(CInt(PPG4.Text) / CInt(GP4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Each total this row reads goes through CInt on its Text. An empty or non-numeric
			' entry in any total that is actually read raises an InvalidCastException and stops
			' the method before the display section runs.
			sumr = sum - CDec(vraw(57))
			If sumr < 0 Then
				Visitorteam.Item(4, 3).Value = sumr
				Visitorteam.Item(4, 3).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 3).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 3).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 3).Value = "--"
				Visitorteam.Item(4, 3).Style.ForeColor = Color.Black
			End If
			' Example: 250 points in 10 games is 25.0; with old 20.0, (60 + 25) / 4 = 21.25, which
			' rounds away from zero to 21.3, a change of +1.3.
			vraw(57) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA4.Text) - CInt(THREEA4.Text) > 0 Then
				' Example: FGM 40, 3PM 20, FGA 100, 3PA 60 gives 20 / 40 = 50; with old 46.0, (138
				' + 50) / 4 = 47.0, a change of +1.0.
				sum = Math.Round(((CDec(vraw(58)) * 3) + 100 * CDec((CInt(FGM4.Text) - CInt(THREEM4.Text)) / (CInt(FGA4.Text) - CInt(THREEA4.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(58))
				If sumr < 0 Then
					Visitorteam.Item(6, 3).Value = sumr
					Visitorteam.Item(6, 3).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 3).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 3).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 3).Value = "--"
					Visitorteam.Item(6, 3).Style.ForeColor = Color.Black
				End If
				vraw(58) = CStr(sum)
			Else
				Visitorteam.Item(6, 3).Value = "--"
				Visitorteam.Item(6, 3).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA4.Text) > 5 Then
				' Example at the threshold: 0 of 6 is 0; with old 32.0, 96 / 4 = 24.0, a drop of
				' 8.0 shown in red.
				sum = Math.Round(((CDec(vraw(59)) * 3) + 100 * CDec(CInt(THREEM4.Text) / CInt(THREEA4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(59))
				If sumr < 0 Then
					Visitorteam.Item(8, 3).Value = sumr
					Visitorteam.Item(8, 3).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 3).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 3).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 3).Value = "--"
					Visitorteam.Item(8, 3).Style.ForeColor = Color.Black
				End If
				vraw(59) = CStr(sum)
			Else
				Visitorteam.Item(8, 3).Value = "--"
				Visitorteam.Item(8, 3).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA4.Text) > 0 Then
				' Example: 1 of 3 is about 33.33; with old 60.0, (180 + 33.33) / 4 is about 53.33,
				' which rounds to 53.3, a change of -6.7.
				sum = Math.Round(((CDec(vraw(60)) * 3) + 100 * CDec(CInt(FTM4.Text) / CInt(FTA4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(60))
				If sumr < 0 Then
					Visitorteam.Item(10, 3).Value = sumr
					Visitorteam.Item(10, 3).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 3).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 3).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 3).Value = "--"
					Visitorteam.Item(10, 3).Style.ForeColor = Color.Black
				End If
				vraw(60) = CStr(sum)
			Else
				Visitorteam.Item(10, 3).Value = "--"
				Visitorteam.Item(10, 3).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(61)) * 3) + CDec(CInt(REB4.Text) / CInt(GP4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 200 rebounds in 25 games is 8.0; with old 8.4, (25.2 + 8) / 4 = 8.3, a
			' change of -0.1 in red.
			sumr = sum - CDec(vraw(61))
			If sumr < 0 Then
				Visitorteam.Item(12, 3).Value = sumr
				Visitorteam.Item(12, 3).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 3).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 3).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 3).Value = "--"
				Visitorteam.Item(12, 3).Style.ForeColor = Color.Black
			End If
			vraw(61) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(62)) * 3) + CDec(CInt(BLOCK4.Text) / CInt(GP4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 40 blocks in 20 games is 2.0; with old 1.2, (3.6 + 2) / 4 = 1.4, a change
			' of +0.2.
			sumr = sum - CDec(vraw(62))
			If sumr < 0 Then
				Visitorteam.Item(14, 3).Value = sumr
				Visitorteam.Item(14, 3).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 3).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 3).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 3).Value = "--"
				Visitorteam.Item(14, 3).Style.ForeColor = Color.Black
			End If
			vraw(62) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(63)) * 3) + CDec(CInt(STEAL4.Text) / CInt(GP4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 20 steals in 20 games is 1.0; with old 1.0 the blend stays at 1.0 and shows
			' "--".
			sumr = sum - CDec(vraw(63))
			If sumr < 0 Then
				Visitorteam.Item(16, 3).Value = sumr
				Visitorteam.Item(16, 3).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 3).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 3).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 3).Value = "--"
				Visitorteam.Item(16, 3).Style.ForeColor = Color.Black
			End If
			vraw(63) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(62) * 10) + CInt(vraw(63) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' Example of the cap: block 1.4 and steal 1.0 from above give 14 + 10 = 24, cut to 20.
			' Against an old 20 the change is zero and the cell shows "--". Any pair whose tenths
			' add to 20 or more shows no movement for a player already at 20.
			f = e - CInt(vraw(64))
			If f < 0 Then
				Visitorteam.Item(18, 3).Value = f
				Visitorteam.Item(18, 3).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 3).Value = "+" & CStr(f)
				Visitorteam.Item(18, 3).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 3).Value = "--"
				Visitorteam.Item(18, 3).Style.ForeColor = Color.Black
			End If
			vraw(64) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(65)) * 3) + CDec(CInt(FOUL4.Text) / CInt(GP4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 30 fouls in 20 games is 1.5; with old 1.5 the blend stays at 1.5, and the
			' cell shows a black "--" rather than either reversed colour.
			sumr = sum - CDec(vraw(65))
			If sumr < 0 Then
				Visitorteam.Item(20, 3).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 3).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 3).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 3).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 3).Value = "--"
				Visitorteam.Item(20, 3).Style.ForeColor = Color.Black
			End If
			vraw(65) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(169)) * 3) + CDec(CInt(ASSIST4.Text) / CInt(GP4.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 70 assists in 20 games is 3.5; with old 3.5 the blend stays at 3.5, so a
			' steady assister shows "--" on every call.
			sumr = sum - CDec(vraw(169))
			If sumr < 0 Then
				Visitorteam.Item(22, 3).Value = sumr
				Visitorteam.Item(22, 3).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 3).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 3).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 3).Value = "--"
				Visitorteam.Item(22, 3).Style.ForeColor = Color.Black
			End If
			vraw(169) = CStr(sum)
		Else
			Visitorteam.Item(4, 3).Value = "--"
			Visitorteam.Item(4, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 3).Value = "--"
			Visitorteam.Item(6, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 3).Value = "--"
			Visitorteam.Item(8, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 3).Value = "--"
			Visitorteam.Item(10, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 3).Value = "--"
			Visitorteam.Item(12, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 3).Value = "--"
			Visitorteam.Item(14, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 3).Value = "--"
			Visitorteam.Item(16, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 3).Value = "--"
			Visitorteam.Item(18, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 3).Value = "--"
			Visitorteam.Item(20, 3).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 3).Value = "--"
			Visitorteam.Item(22, 3).Style.ForeColor = Color.Black
		End If

		' Fifth player: grid row 4, slots 68 to 76 and 172.
		If GP5.Visible = True And FGM5.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(68)) * 3) + CDec(CInt(PPG5.Text) / CInt(GP5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 points in 1 game against old 0.0 gives 0.0 and a black "--". A row whose
			' stored and season values are both zero does not move.
			sumr = sum - CDec(vraw(68))
			If sumr < 0 Then
				Visitorteam.Item(4, 4).Value = sumr
				Visitorteam.Item(4, 4).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 4).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 4).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 4).Value = "--"
				Visitorteam.Item(4, 4).Style.ForeColor = Color.Black
			End If
			vraw(68) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA5.Text) - CInt(THREEA5.Text) > 0 Then
				' Example: FGM 9, 3PM 3, FGA 20, 3PA 8 gives 6 / 12 = 50; with old 48.0, (144 +
				' 50) / 4 = 48.5, a change of +0.5.
				sum = Math.Round(((CDec(vraw(69)) * 3) + 100 * CDec((CInt(FGM5.Text) - CInt(THREEM5.Text)) / (CInt(FGA5.Text) - CInt(THREEA5.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(69))
				If sumr < 0 Then
					Visitorteam.Item(6, 4).Value = sumr
					Visitorteam.Item(6, 4).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 4).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 4).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 4).Value = "--"
					Visitorteam.Item(6, 4).Style.ForeColor = Color.Black
				End If
				vraw(69) = CStr(sum)
			Else
				Visitorteam.Item(6, 4).Value = "--"
				Visitorteam.Item(6, 4).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA5.Text) > 5 Then
				' Example: 20 of 50 is 40; with old 40.0 the blend stays at 40.0 and shows "--",
				' so a player shooting exactly at their rating holds steady.
				sum = Math.Round(((CDec(vraw(70)) * 3) + 100 * CDec(CInt(THREEM5.Text) / CInt(THREEA5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(70))
				If sumr < 0 Then
					Visitorteam.Item(8, 4).Value = sumr
					Visitorteam.Item(8, 4).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 4).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 4).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 4).Value = "--"
					Visitorteam.Item(8, 4).Style.ForeColor = Color.Black
				End If
				vraw(70) = CStr(sum)
			Else
				Visitorteam.Item(8, 4).Value = "--"
				Visitorteam.Item(8, 4).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA5.Text) > 0 Then
				' Each call closes a quarter of the gap between the rating and the season figure.
				' Old 70.0 against a season 90 (18 of 20) gives (210 + 90) / 4 = 75.0, so the gap
				' goes from 20 to 15 and the change shows +5.0.
				sum = Math.Round(((CDec(vraw(71)) * 3) + 100 * CDec(CInt(FTM5.Text) / CInt(FTA5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(71))
				If sumr < 0 Then
					Visitorteam.Item(10, 4).Value = sumr
					Visitorteam.Item(10, 4).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 4).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 4).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 4).Value = "--"
					Visitorteam.Item(10, 4).Style.ForeColor = Color.Black
				End If
				vraw(71) = CStr(sum)
			Else
				Visitorteam.Item(10, 4).Value = "--"
				Visitorteam.Item(10, 4).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(72)) * 3) + CDec(CInt(REB5.Text) / CInt(GP5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Repeated calls with the same totals keep closing the gap, because each result is
			' written back here and read as the next old value. Old 4.0 against a season 8.0 gives
			' 5.0, then 5.75 rounded to 5.8, then 6.35 rounded to 6.4.
			sumr = sum - CDec(vraw(72))
			If sumr < 0 Then
				Visitorteam.Item(12, 4).Value = sumr
				Visitorteam.Item(12, 4).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 4).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 4).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 4).Value = "--"
				Visitorteam.Item(12, 4).Style.ForeColor = Color.Black
			End If
			vraw(72) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(73)) * 3) + CDec(CInt(BLOCK5.Text) / CInt(GP5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 3 blocks in 30 games is 0.1; with old 0.3, (0.9 + 0.1) / 4 = 0.25, which
			' rounds away from zero to 0.3, so the change is zero despite the lower season rate.
			sumr = sum - CDec(vraw(73))
			If sumr < 0 Then
				Visitorteam.Item(14, 4).Value = sumr
				Visitorteam.Item(14, 4).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 4).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 4).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 4).Value = "--"
				Visitorteam.Item(14, 4).Style.ForeColor = Color.Black
			End If
			vraw(73) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(74)) * 3) + CDec(CInt(STEAL5.Text) / CInt(GP5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 44 steals in 20 games is 2.2; with old 1.8, (5.4 + 2.2) / 4 = 1.9, a change
			' of +0.1.
			sumr = sum - CDec(vraw(74))
			If sumr < 0 Then
				Visitorteam.Item(16, 4).Value = sumr
				Visitorteam.Item(16, 4).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 4).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 4).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 4).Value = "--"
				Visitorteam.Item(16, 4).Style.ForeColor = Color.Black
			End If
			vraw(74) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(73) * 10) + CInt(vraw(74) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' With block 0.3 and steal 1.9 from the examples above, defence is 3 + 19 = 22, cut to
			' 20. Against an old 18 the cell shows "+2".
			f = e - CInt(vraw(75))
			If f < 0 Then
				Visitorteam.Item(18, 4).Value = f
				Visitorteam.Item(18, 4).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 4).Value = "+" & CStr(f)
				Visitorteam.Item(18, 4).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 4).Value = "--"
				Visitorteam.Item(18, 4).Style.ForeColor = Color.Black
			End If
			vraw(75) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(76)) * 3) + CDec(CInt(FOUL5.Text) / CInt(GP5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 40 fouls in 20 games is 2.0; with old 2.8, (8.4 + 2) / 4 = 2.6, a change of
			' -0.2 painted green.
			sumr = sum - CDec(vraw(76))
			If sumr < 0 Then
				Visitorteam.Item(20, 4).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 4).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 4).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 4).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 4).Value = "--"
				Visitorteam.Item(20, 4).Style.ForeColor = Color.Black
			End If
			vraw(76) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(172)) * 3) + CDec(CInt(ASSIST5.Text) / CInt(GP5.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 60 assists in 10 games is 6.0; with old 2.0, (6 + 6) / 4 = 3.0, so one call
			' adds 1.0, a quarter of the 4.0 gap.
			sumr = sum - CDec(vraw(172))
			If sumr < 0 Then
				Visitorteam.Item(22, 4).Value = sumr
				Visitorteam.Item(22, 4).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 4).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 4).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 4).Value = "--"
				Visitorteam.Item(22, 4).Style.ForeColor = Color.Black
			End If
			vraw(172) = CStr(sum)
		Else
			Visitorteam.Item(4, 4).Value = "--"
			Visitorteam.Item(4, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 4).Value = "--"
			Visitorteam.Item(6, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 4).Value = "--"
			Visitorteam.Item(8, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 4).Value = "--"
			Visitorteam.Item(10, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 4).Value = "--"
			Visitorteam.Item(12, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 4).Value = "--"
			Visitorteam.Item(14, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 4).Value = "--"
			Visitorteam.Item(16, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 4).Value = "--"
			Visitorteam.Item(18, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 4).Value = "--"
			Visitorteam.Item(20, 4).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 4).Value = "--"
			Visitorteam.Item(22, 4).Style.ForeColor = Color.Black
		End If

		' Sixth player: grid row 5, slots 79 to 87 and 175.
		If GP6.Visible = True And FGM6.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(79)) * 3) + CDec(CInt(PPG6.Text) / CInt(GP6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' The shown change depends on the stored slot as much as on the season. The same 15.0
			' average gives +0.3 against old 14.0 but -0.2 against old 16.0, because the midpoints
			' 14.25 and 15.75 both round upward.
			sumr = sum - CDec(vraw(79))
			If sumr < 0 Then
				Visitorteam.Item(4, 5).Value = sumr
				Visitorteam.Item(4, 5).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 5).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 5).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 5).Value = "--"
				Visitorteam.Item(4, 5).Style.ForeColor = Color.Black
			End If
			vraw(79) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA6.Text) - CInt(THREEA6.Text) > 0 Then
				' Example: FGM 0, 3PM 0, FGA 10, 3PA 0 gives 0; with old 45.0, 135 / 4 = 33.75,
				' which rounds to 33.8, a change of -11.2.
				sum = Math.Round(((CDec(vraw(80)) * 3) + 100 * CDec((CInt(FGM6.Text) - CInt(THREEM6.Text)) / (CInt(FGA6.Text) - CInt(THREEA6.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(80))
				If sumr < 0 Then
					Visitorteam.Item(6, 5).Value = sumr
					Visitorteam.Item(6, 5).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 5).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 5).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 5).Value = "--"
					Visitorteam.Item(6, 5).Style.ForeColor = Color.Black
				End If
				vraw(80) = CStr(sum)
			Else
				Visitorteam.Item(6, 5).Value = "--"
				Visitorteam.Item(6, 5).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA6.Text) > 5 Then
				' Example: 3 of 7 is about 42.86; with old 38.0, (114 + 42.86) / 4 is about 39.21,
				' which rounds to 39.2, a change of +1.2.
				sum = Math.Round(((CDec(vraw(81)) * 3) + 100 * CDec(CInt(THREEM6.Text) / CInt(THREEA6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(81))
				If sumr < 0 Then
					Visitorteam.Item(8, 5).Value = sumr
					Visitorteam.Item(8, 5).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 5).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 5).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 5).Value = "--"
					Visitorteam.Item(8, 5).Style.ForeColor = Color.Black
				End If
				vraw(81) = CStr(sum)
			Else
				Visitorteam.Item(8, 5).Value = "--"
				Visitorteam.Item(8, 5).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA6.Text) > 0 Then
				' Free throws need only one attempt, while threes need six, so a single free throw
				' moves this rating. For example, 1 of 1 with old 70.0 gives (210 + 100) / 4 =
				' 77.5, a change of +7.5.
				sum = Math.Round(((CDec(vraw(82)) * 3) + 100 * CDec(CInt(FTM6.Text) / CInt(FTA6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(82))
				If sumr < 0 Then
					Visitorteam.Item(10, 5).Value = sumr
					Visitorteam.Item(10, 5).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 5).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 5).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 5).Value = "--"
					Visitorteam.Item(10, 5).Style.ForeColor = Color.Black
				End If
				vraw(82) = CStr(sum)
			Else
				Visitorteam.Item(10, 5).Value = "--"
				Visitorteam.Item(10, 5).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(83)) * 3) + CDec(CInt(REB6.Text) / CInt(GP6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 36 rebounds in 9 games is 4.0; with old 4.4, (13.2 + 4) / 4 = 4.3, a change
			' of -0.1 in red.
			sumr = sum - CDec(vraw(83))
			If sumr < 0 Then
				Visitorteam.Item(12, 5).Value = sumr
				Visitorteam.Item(12, 5).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 5).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 5).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 5).Value = "--"
				Visitorteam.Item(12, 5).Style.ForeColor = Color.Black
			End If
			vraw(83) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(84)) * 3) + CDec(CInt(BLOCK6.Text) / CInt(GP6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(84))
			If sumr < 0 Then
				Visitorteam.Item(14, 5).Value = sumr
				Visitorteam.Item(14, 5).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 5).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 5).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 5).Value = "--"
				Visitorteam.Item(14, 5).Style.ForeColor = Color.Black
			End If
			vraw(84) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(85)) * 3) + CDec(CInt(STEAL6.Text) / CInt(GP6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(85))
			If sumr < 0 Then
				Visitorteam.Item(16, 5).Value = sumr
				Visitorteam.Item(16, 5).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 5).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 5).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 5).Value = "--"
				Visitorteam.Item(16, 5).Style.ForeColor = Color.Black
			End If
			vraw(85) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(84) * 10) + CInt(vraw(85) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' Defence depends only on the new block and steal, not on any season defence total. If
			' one of them is 0.0, the other alone sets it: block 0.0 and steal 0.7 give 7.
			f = e - CInt(vraw(86))
			If f < 0 Then
				Visitorteam.Item(18, 5).Value = f
				Visitorteam.Item(18, 5).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 5).Value = "+" & CStr(f)
				Visitorteam.Item(18, 5).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 5).Value = "--"
				Visitorteam.Item(18, 5).Style.ForeColor = Color.Black
			End If
			vraw(86) = CStr(e)

			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(87)) * 3) + CDec(CInt(FOUL6.Text) / CInt(GP6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 9 fouls in 3 games is 3.0; with old 3.5, (10.5 + 3) / 4 = 3.375, which
			' rounds to 3.4, a change of -0.1 in green.
			sumr = sum - CDec(vraw(87))
			If sumr < 0 Then
				Visitorteam.Item(20, 5).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 5).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 5).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 5).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 5).Value = "--"
				Visitorteam.Item(20, 5).Style.ForeColor = Color.Black
			End If
			vraw(87) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(175)) * 3) + CDec(CInt(ASSIST6.Text) / CInt(GP6.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 5 assists in 5 games is 1.0; with old 0.0, 1 / 4 = 0.25, which rounds away
			' from zero to 0.3, so a first season lifts an empty rating by 0.3.
			sumr = sum - CDec(vraw(175))
			If sumr < 0 Then
				Visitorteam.Item(22, 5).Value = sumr
				Visitorteam.Item(22, 5).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 5).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 5).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 5).Value = "--"
				Visitorteam.Item(22, 5).Style.ForeColor = Color.Black
			End If
			vraw(175) = CStr(sum)
		Else
			' Row 5 stays reset until both GP6 and FGM6 are visible on a later call. Its stored
			' slots then blend from whatever values they were left with.
			Visitorteam.Item(4, 5).Value = "--"
			Visitorteam.Item(4, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 5).Value = "--"
			Visitorteam.Item(6, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 5).Value = "--"
			Visitorteam.Item(8, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 5).Value = "--"
			Visitorteam.Item(10, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 5).Value = "--"
			Visitorteam.Item(12, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 5).Value = "--"
			Visitorteam.Item(14, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 5).Value = "--"
			Visitorteam.Item(16, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 5).Value = "--"
			Visitorteam.Item(18, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 5).Value = "--"
			Visitorteam.Item(20, 5).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 5).Value = "--"
			Visitorteam.Item(22, 5).Style.ForeColor = Color.Black
		End If

		' Seventh player: grid row 6, slots 90 to 98 and 178.
		If GP7.Visible = True And FGM7.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(90)) * 3) + CDec(CInt(PPG7.Text) / CInt(GP7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' No minimum game count is checked. A single game counts as a full season average,
			' with the same quarter weight as a long season.
			sumr = sum - CDec(vraw(90))
			If sumr < 0 Then
				Visitorteam.Item(4, 6).Value = sumr
				Visitorteam.Item(4, 6).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 6).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 6).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 6).Value = "--"
				Visitorteam.Item(4, 6).Style.ForeColor = Color.Black
			End If
			vraw(90) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA7.Text) - CInt(THREEA7.Text) > 0 Then
				' Example: FGM 12, 3PM 2, FGA 22, 3PA 2 gives 10 / 20 = 50; with old 54.0, (162 +
				' 50) / 4 = 53.0, a change of -1.0.
				sum = Math.Round(((CDec(vraw(91)) * 3) + 100 * CDec((CInt(FGM7.Text) - CInt(THREEM7.Text)) / (CInt(FGA7.Text) - CInt(THREEA7.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(91))
				If sumr < 0 Then
					Visitorteam.Item(6, 6).Value = sumr
					Visitorteam.Item(6, 6).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 6).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 6).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 6).Value = "--"
					Visitorteam.Item(6, 6).Style.ForeColor = Color.Black
				End If
				vraw(91) = CStr(sum)
			Else
				Visitorteam.Item(6, 6).Value = "--"
				Visitorteam.Item(6, 6).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA7.Text) > 5 Then
				' Example: 9 of 24 is 37.5; with old 37.5, (112.5 + 37.5) / 4 = 37.5, so the
				' change is zero and shows "--".
				sum = Math.Round(((CDec(vraw(92)) * 3) + 100 * CDec(CInt(THREEM7.Text) / CInt(THREEA7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(92))
				If sumr < 0 Then
					Visitorteam.Item(8, 6).Value = sumr
					Visitorteam.Item(8, 6).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 6).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 6).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 6).Value = "--"
					Visitorteam.Item(8, 6).Style.ForeColor = Color.Black
				End If
				vraw(92) = CStr(sum)
			Else
				Visitorteam.Item(8, 6).Value = "--"
				Visitorteam.Item(8, 6).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA7.Text) > 0 Then
				' Example: 0 of 4 is 0; with old 80.0, 240 / 4 = 60.0, a drop of 20.0 from only
				' four attempts, since any positive attempt count is enough here.
				sum = Math.Round(((CDec(vraw(93)) * 3) + 100 * CDec(CInt(FTM7.Text) / CInt(FTA7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(93))
				If sumr < 0 Then
					Visitorteam.Item(10, 6).Value = sumr
					Visitorteam.Item(10, 6).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 6).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 6).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 6).Value = "--"
					Visitorteam.Item(10, 6).Style.ForeColor = Color.Black
				End If
				vraw(93) = CStr(sum)
			Else
				Visitorteam.Item(10, 6).Value = "--"
				Visitorteam.Item(10, 6).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(94)) * 3) + CDec(CInt(REB7.Text) / CInt(GP7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(94))
			If sumr < 0 Then
				Visitorteam.Item(12, 6).Value = sumr
				Visitorteam.Item(12, 6).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 6).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 6).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 6).Value = "--"
				Visitorteam.Item(12, 6).Style.ForeColor = Color.Black
			End If
			vraw(94) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(95)) * 3) + CDec(CInt(BLOCK7.Text) / CInt(GP7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(95))
			If sumr < 0 Then
				Visitorteam.Item(14, 6).Value = sumr
				Visitorteam.Item(14, 6).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 6).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 6).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 6).Value = "--"
				Visitorteam.Item(14, 6).Style.ForeColor = Color.Black
			End If
			vraw(95) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(96)) * 3) + CDec(CInt(STEAL7.Text) / CInt(GP7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(96))
			If sumr < 0 Then
				Visitorteam.Item(16, 6).Value = sumr
				Visitorteam.Item(16, 6).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 6).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 6).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 6).Value = "--"
				Visitorteam.Item(16, 6).Style.ForeColor = Color.Black
			End If
			vraw(96) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(95) * 10) + CInt(vraw(96) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' Defence cells hold an Integer or a "+n" string, never a one-decimal value, so column
			' 18 read back yields whole numbers only.
			f = e - CInt(vraw(97))
			If f < 0 Then
				Visitorteam.Item(18, 6).Value = f
				Visitorteam.Item(18, 6).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 6).Value = "+" & CStr(f)
				Visitorteam.Item(18, 6).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 6).Value = "--"
				Visitorteam.Item(18, 6).Style.ForeColor = Color.Black
			End If
			vraw(97) = CStr(e)

			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(98)) * 3) + CDec(CInt(FOUL7.Text) / CInt(GP7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 fouls in 6 games with old 1.0 gives 3 / 4 = 0.75, which rounds to 0.8, a
			' change of -0.2 shown in green.
			sumr = sum - CDec(vraw(98))
			If sumr < 0 Then
				Visitorteam.Item(20, 6).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 6).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 6).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 6).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 6).Value = "--"
				Visitorteam.Item(20, 6).Style.ForeColor = Color.Black
			End If
			vraw(98) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(178)) * 3) + CDec(CInt(ASSIST7.Text) / CInt(GP7.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 96 assists in 12 games is 8.0; with old 7.0, (21 + 8) / 4 = 7.25, which
			' rounds to 7.3, a change of +0.3.
			sumr = sum - CDec(vraw(178))
			If sumr < 0 Then
				Visitorteam.Item(22, 6).Value = sumr
				Visitorteam.Item(22, 6).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 6).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 6).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 6).Value = "--"
				Visitorteam.Item(22, 6).Style.ForeColor = Color.Black
			End If
			vraw(178) = CStr(sum)
		Else
			Visitorteam.Item(4, 6).Value = "--"
			Visitorteam.Item(4, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 6).Value = "--"
			Visitorteam.Item(6, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 6).Value = "--"
			Visitorteam.Item(8, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 6).Value = "--"
			Visitorteam.Item(10, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 6).Value = "--"
			Visitorteam.Item(12, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 6).Value = "--"
			Visitorteam.Item(14, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 6).Value = "--"
			Visitorteam.Item(16, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 6).Value = "--"
			Visitorteam.Item(18, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 6).Value = "--"
			Visitorteam.Item(20, 6).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 6).Value = "--"
			Visitorteam.Item(22, 6).Style.ForeColor = Color.Black
		End If

		' Eighth player: grid row 7, slots 101 to 109 and 181.
		If GP8.Visible = True And FGM8.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(101)) * 3) + CDec(CInt(PPG8.Text) / CInt(GP8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 100 points in 8 games is 12.5; with old 12.0, (36 + 12.5) / 4 = 12.125,
			' which rounds to 12.1, a change of +0.1.
			sumr = sum - CDec(vraw(101))
			If sumr < 0 Then
				Visitorteam.Item(4, 7).Value = sumr
				Visitorteam.Item(4, 7).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 7).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 7).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 7).Value = "--"
				Visitorteam.Item(4, 7).Style.ForeColor = Color.Black
			End If
			vraw(101) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA8.Text) - CInt(THREEA8.Text) > 0 Then
				sum = Math.Round(((CDec(vraw(102)) * 3) + 100 * CDec((CInt(FGM8.Text) - CInt(THREEM8.Text)) / (CInt(FGA8.Text) - CInt(THREEA8.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(102))
				If sumr < 0 Then
					Visitorteam.Item(6, 7).Value = sumr
					Visitorteam.Item(6, 7).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 7).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 7).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 7).Value = "--"
					Visitorteam.Item(6, 7).Style.ForeColor = Color.Black
				End If
				vraw(102) = CStr(sum)
			Else
				Visitorteam.Item(6, 7).Value = "--"
				Visitorteam.Item(6, 7).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA8.Text) > 5 Then
				' Example: 12 of 30 is 40; with old 35.0, (105 + 40) / 4 = 36.25, which rounds
				' away from zero to 36.3, a change of +1.3.
				sum = Math.Round(((CDec(vraw(103)) * 3) + 100 * CDec(CInt(THREEM8.Text) / CInt(THREEA8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(103))
				If sumr < 0 Then
					Visitorteam.Item(8, 7).Value = sumr
					Visitorteam.Item(8, 7).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 7).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 7).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 7).Value = "--"
					Visitorteam.Item(8, 7).Style.ForeColor = Color.Black
				End If
				vraw(103) = CStr(sum)
			Else
				Visitorteam.Item(8, 7).Value = "--"
				Visitorteam.Item(8, 7).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA8.Text) > 0 Then
				' Example: 19 of 20 is 95; with old 85.0, (255 + 95) / 4 = 87.5, a change of +2.5.
				sum = Math.Round(((CDec(vraw(104)) * 3) + 100 * CDec(CInt(FTM8.Text) / CInt(FTA8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(104))
				If sumr < 0 Then
					Visitorteam.Item(10, 7).Value = sumr
					Visitorteam.Item(10, 7).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 7).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 7).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 7).Value = "--"
					Visitorteam.Item(10, 7).Style.ForeColor = Color.Black
				End If
				vraw(104) = CStr(sum)
			Else
				Visitorteam.Item(10, 7).Value = "--"
				Visitorteam.Item(10, 7).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(105)) * 3) + CDec(CInt(REB8.Text) / CInt(GP8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(105))
			If sumr < 0 Then
				Visitorteam.Item(12, 7).Value = sumr
				Visitorteam.Item(12, 7).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 7).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 7).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 7).Value = "--"
				Visitorteam.Item(12, 7).Style.ForeColor = Color.Black
			End If
			vraw(105) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(106)) * 3) + CDec(CInt(BLOCK8.Text) / CInt(GP8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 blocks in 10 games with old 0.6 gives 1.8 / 4 = 0.45, which rounds away
			' from zero to 0.5, a change of -0.1.
			sumr = sum - CDec(vraw(106))
			If sumr < 0 Then
				Visitorteam.Item(14, 7).Value = sumr
				Visitorteam.Item(14, 7).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 7).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 7).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 7).Value = "--"
				Visitorteam.Item(14, 7).Style.ForeColor = Color.Black
			End If
			vraw(106) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(107)) * 3) + CDec(CInt(STEAL8.Text) / CInt(GP8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(107))
			If sumr < 0 Then
				Visitorteam.Item(16, 7).Value = sumr
				Visitorteam.Item(16, 7).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 7).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 7).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 7).Value = "--"
				Visitorteam.Item(16, 7).Style.ForeColor = Color.Black
			End If
			vraw(107) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(106) * 10) + CInt(vraw(107) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' With block 0.0 and steal 0.0 the new defence is 0. An old defence of 5 then shows -5
			' in red, and the stored value becomes "0".
			f = e - CInt(vraw(108))
			If f < 0 Then
				Visitorteam.Item(18, 7).Value = f
				Visitorteam.Item(18, 7).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 7).Value = "+" & CStr(f)
				Visitorteam.Item(18, 7).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 7).Value = "--"
				Visitorteam.Item(18, 7).Style.ForeColor = Color.Black
			End If
			vraw(108) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(109)) * 3) + CDec(CInt(FOUL8.Text) / CInt(GP8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 35 fouls in 10 games is 3.5; with old 2.7, (8.1 + 3.5) / 4 = 2.9, a change
			' of +0.2 painted red.
			sumr = sum - CDec(vraw(109))
			If sumr < 0 Then
				Visitorteam.Item(20, 7).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 7).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 7).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 7).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 7).Value = "--"
				Visitorteam.Item(20, 7).Style.ForeColor = Color.Black
			End If
			vraw(109) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(181)) * 3) + CDec(CInt(ASSIST8.Text) / CInt(GP8.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(181))
			If sumr < 0 Then
				Visitorteam.Item(22, 7).Value = sumr
				Visitorteam.Item(22, 7).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 7).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 7).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 7).Value = "--"
				Visitorteam.Item(22, 7).Style.ForeColor = Color.Black
			End If
			vraw(181) = CStr(sum)
		Else
			Visitorteam.Item(4, 7).Value = "--"
			Visitorteam.Item(4, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 7).Value = "--"
			Visitorteam.Item(6, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 7).Value = "--"
			Visitorteam.Item(8, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 7).Value = "--"
			Visitorteam.Item(10, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 7).Value = "--"
			Visitorteam.Item(12, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 7).Value = "--"
			Visitorteam.Item(14, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 7).Value = "--"
			Visitorteam.Item(16, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 7).Value = "--"
			Visitorteam.Item(18, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 7).Value = "--"
			Visitorteam.Item(20, 7).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 7).Value = "--"
			Visitorteam.Item(22, 7).Style.ForeColor = Color.Black
		End If

		' Ninth player: grid row 8, slots 112 to 120 and 184.
		If GP9.Visible = True And FGM9.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(112)) * 3) + CDec(CInt(PPG9.Text) / CInt(GP9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Every cell index in this block uses row 8, and every slot lies in 112 to 120 or at
			' 184. An edit that changes one of these numbers and not the other would update one
			' player's slot and show it on another row.
			sumr = sum - CDec(vraw(112))
			If sumr < 0 Then
				Visitorteam.Item(4, 8).Value = sumr
				Visitorteam.Item(4, 8).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 8).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 8).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 8).Value = "--"
				Visitorteam.Item(4, 8).Style.ForeColor = Color.Black
			End If
			vraw(112) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA9.Text) - CInt(THREEA9.Text) > 0 Then
				' The season figure is 100 times a Decimal ratio, so it sits on the same 0 to 100
				' scale as the stored rating; a ratio of 0.55 becomes 55 before the blend.
				sum = Math.Round(((CDec(vraw(113)) * 3) + 100 * CDec((CInt(FGM9.Text) - CInt(THREEM9.Text)) / (CInt(FGA9.Text) - CInt(THREEA9.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(113))
				If sumr < 0 Then
					Visitorteam.Item(6, 8).Value = sumr
					Visitorteam.Item(6, 8).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 8).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 8).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 8).Value = "--"
					Visitorteam.Item(6, 8).Style.ForeColor = Color.Black
				End If
				vraw(113) = CStr(sum)
			Else
				Visitorteam.Item(6, 8).Value = "--"
				Visitorteam.Item(6, 8).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA9.Text) > 5 Then
				' Example: 2 of 10 is 20; with old 30.0, (90 + 20) / 4 = 27.5, a change of -2.5.
				sum = Math.Round(((CDec(vraw(114)) * 3) + 100 * CDec(CInt(THREEM9.Text) / CInt(THREEA9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(114))
				If sumr < 0 Then
					Visitorteam.Item(8, 8).Value = sumr
					Visitorteam.Item(8, 8).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 8).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 8).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 8).Value = "--"
					Visitorteam.Item(8, 8).Style.ForeColor = Color.Black
				End If
				vraw(114) = CStr(sum)
			Else
				Visitorteam.Item(8, 8).Value = "--"
				Visitorteam.Item(8, 8).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA9.Text) > 0 Then
				' Example: 30 of 40 is 75; with old 75.0 the blend stays at 75.0 and shows "--".
				sum = Math.Round(((CDec(vraw(115)) * 3) + 100 * CDec(CInt(FTM9.Text) / CInt(FTA9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(115))
				If sumr < 0 Then
					Visitorteam.Item(10, 8).Value = sumr
					Visitorteam.Item(10, 8).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 8).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 8).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 8).Value = "--"
					Visitorteam.Item(10, 8).Style.ForeColor = Color.Black
				End If
				vraw(115) = CStr(sum)
			Else
				Visitorteam.Item(10, 8).Value = "--"
				Visitorteam.Item(10, 8).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(116)) * 3) + CDec(CInt(REB9.Text) / CInt(GP9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 66 rebounds in 11 games is 6.0; with old 5.0, (15 + 6) / 4 = 5.25, which
			' rounds to 5.3, a change of +0.3.
			sumr = sum - CDec(vraw(116))
			If sumr < 0 Then
				Visitorteam.Item(12, 8).Value = sumr
				Visitorteam.Item(12, 8).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 8).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 8).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 8).Value = "--"
				Visitorteam.Item(12, 8).Style.ForeColor = Color.Black
			End If
			vraw(116) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(117)) * 3) + CDec(CInt(BLOCK9.Text) / CInt(GP9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(117))
			If sumr < 0 Then
				Visitorteam.Item(14, 8).Value = sumr
				Visitorteam.Item(14, 8).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 8).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 8).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 8).Value = "--"
				Visitorteam.Item(14, 8).Style.ForeColor = Color.Black
			End If
			vraw(117) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(118)) * 3) + CDec(CInt(STEAL9.Text) / CInt(GP9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(118))
			If sumr < 0 Then
				Visitorteam.Item(16, 8).Value = sumr
				Visitorteam.Item(16, 8).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 8).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 8).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 8).Value = "--"
				Visitorteam.Item(16, 8).Style.ForeColor = Color.Black
			End If
			vraw(118) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(117) * 10) + CInt(vraw(118) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' With block 0.9 and steal 0.2, defence is 9 + 2 = 11. An old defence of 11 shows "--"
			' even if last call's split was different, because only the capped total is compared.
			f = e - CInt(vraw(119))
			If f < 0 Then
				Visitorteam.Item(18, 8).Value = f
				Visitorteam.Item(18, 8).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 8).Value = "+" & CStr(f)
				Visitorteam.Item(18, 8).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 8).Value = "--"
				Visitorteam.Item(18, 8).Style.ForeColor = Color.Black
			End If
			vraw(119) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(120)) * 3) + CDec(CInt(FOUL9.Text) / CInt(GP9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 70 fouls in 20 games is 3.5; with old 1.5, (4.5 + 3.5) / 4 = 2.0, a change
			' of +0.5 painted red.
			sumr = sum - CDec(vraw(120))
			If sumr < 0 Then
				Visitorteam.Item(20, 8).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 8).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 8).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 8).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 8).Value = "--"
				Visitorteam.Item(20, 8).Style.ForeColor = Color.Black
			End If
			vraw(120) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(184)) * 3) + CDec(CInt(ASSIST9.Text) / CInt(GP9.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(184))
			If sumr < 0 Then
				Visitorteam.Item(22, 8).Value = sumr
				Visitorteam.Item(22, 8).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 8).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 8).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 8).Value = "--"
				Visitorteam.Item(22, 8).Style.ForeColor = Color.Black
			End If
			vraw(184) = CStr(sum)
		Else
			Visitorteam.Item(4, 8).Value = "--"
			Visitorteam.Item(4, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 8).Value = "--"
			Visitorteam.Item(6, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 8).Value = "--"
			Visitorteam.Item(8, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 8).Value = "--"
			Visitorteam.Item(10, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 8).Value = "--"
			Visitorteam.Item(12, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 8).Value = "--"
			Visitorteam.Item(14, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 8).Value = "--"
			Visitorteam.Item(16, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 8).Value = "--"
			Visitorteam.Item(18, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 8).Value = "--"
			Visitorteam.Item(20, 8).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 8).Value = "--"
			Visitorteam.Item(22, 8).Style.ForeColor = Color.Black
		End If

		' Tenth player: grid row 9, slots 123 to 131 and 187.
		If GP10.Visible = True And FGM10.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(123)) * 3) + CDec(CInt(PPG10.Text) / CInt(GP10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 420 points in 20 games is 21.0; with old 24.0, (72 + 21) / 4 = 23.25, which
			' rounds away from zero to 23.3, a change of -0.7. Rounding a midpoint upward shrinks
			' a drop and enlarges a gain.
			sumr = sum - CDec(vraw(123))
			If sumr < 0 Then
				Visitorteam.Item(4, 9).Value = sumr
				Visitorteam.Item(4, 9).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 9).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 9).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 9).Value = "--"
				Visitorteam.Item(4, 9).Style.ForeColor = Color.Black
			End If
			vraw(123) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA10.Text) - CInt(THREEA10.Text) > 0 Then
				sum = Math.Round(((CDec(vraw(124)) * 3) + 100 * CDec((CInt(FGM10.Text) - CInt(THREEM10.Text)) / (CInt(FGA10.Text) - CInt(THREEA10.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(124))
				If sumr < 0 Then
					Visitorteam.Item(6, 9).Value = sumr
					Visitorteam.Item(6, 9).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 9).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 9).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 9).Value = "--"
					Visitorteam.Item(6, 9).Style.ForeColor = Color.Black
				End If
				vraw(124) = CStr(sum)
			Else
				Visitorteam.Item(6, 9).Value = "--"
				Visitorteam.Item(6, 9).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA10.Text) > 5 Then
				' Example: 5 of 6 is about 83.33; with old 40.0, (120 + 83.33) / 4 is about 50.83,
				' which rounds to 50.8, a change of +10.8.
				sum = Math.Round(((CDec(vraw(125)) * 3) + 100 * CDec(CInt(THREEM10.Text) / CInt(THREEA10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(125))
				If sumr < 0 Then
					Visitorteam.Item(8, 9).Value = sumr
					Visitorteam.Item(8, 9).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 9).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 9).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 9).Value = "--"
					Visitorteam.Item(8, 9).Style.ForeColor = Color.Black
				End If
				vraw(125) = CStr(sum)
			Else
				Visitorteam.Item(8, 9).Value = "--"
				Visitorteam.Item(8, 9).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA10.Text) > 0 Then
				' Example: 3 of 5 is 60; with old 62.0, (186 + 60) / 4 = 61.5, a change of -0.5 in
				' red.
				sum = Math.Round(((CDec(vraw(126)) * 3) + 100 * CDec(CInt(FTM10.Text) / CInt(FTA10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(126))
				If sumr < 0 Then
					Visitorteam.Item(10, 9).Value = sumr
					Visitorteam.Item(10, 9).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 9).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 9).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 9).Value = "--"
					Visitorteam.Item(10, 9).Style.ForeColor = Color.Black
				End If
				vraw(126) = CStr(sum)
			Else
				Visitorteam.Item(10, 9).Value = "--"
				Visitorteam.Item(10, 9).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(127)) * 3) + CDec(CInt(REB10.Text) / CInt(GP10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(127))
			If sumr < 0 Then
				Visitorteam.Item(12, 9).Value = sumr
				Visitorteam.Item(12, 9).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 9).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 9).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 9).Value = "--"
				Visitorteam.Item(12, 9).Style.ForeColor = Color.Black
			End If
			vraw(127) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(128)) * 3) + CDec(CInt(BLOCK10.Text) / CInt(GP10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(128))
			If sumr < 0 Then
				Visitorteam.Item(14, 9).Value = sumr
				Visitorteam.Item(14, 9).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 9).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 9).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 9).Value = "--"
				Visitorteam.Item(14, 9).Style.ForeColor = Color.Black
			End If
			vraw(128) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(129)) * 3) + CDec(CInt(STEAL10.Text) / CInt(GP10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(129))
			If sumr < 0 Then
				Visitorteam.Item(16, 9).Value = sumr
				Visitorteam.Item(16, 9).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 9).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 9).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 9).Value = "--"
				Visitorteam.Item(16, 9).Style.ForeColor = Color.Black
			End If
			vraw(129) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(128) * 10) + CInt(vraw(129) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' With block 2.0 and steal 0.0, defence is 20 + 0 = 20. That sits exactly at the cap,
			' so the cap test leaves it as it is.
			f = e - CInt(vraw(130))
			If f < 0 Then
				Visitorteam.Item(18, 9).Value = f
				Visitorteam.Item(18, 9).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 9).Value = "+" & CStr(f)
				Visitorteam.Item(18, 9).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 9).Value = "--"
				Visitorteam.Item(18, 9).Style.ForeColor = Color.Black
			End If
			vraw(130) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(131)) * 3) + CDec(CInt(FOUL10.Text) / CInt(GP10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' The foul blend uses the same arithmetic as the other ratings; only the colour pair
			' below is swapped. A change to the foul colour rule has to be made in all twelve
			' rows.
			sumr = sum - CDec(vraw(131))
			If sumr < 0 Then
				Visitorteam.Item(20, 9).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 9).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 9).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 9).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 9).Value = "--"
				Visitorteam.Item(20, 9).Style.ForeColor = Color.Black
			End If
			vraw(131) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(187)) * 3) + CDec(CInt(ASSIST10.Text) / CInt(GP10.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(187))
			If sumr < 0 Then
				Visitorteam.Item(22, 9).Value = sumr
				Visitorteam.Item(22, 9).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 9).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 9).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 9).Value = "--"
				Visitorteam.Item(22, 9).Style.ForeColor = Color.Black
			End If
			vraw(187) = CStr(sum)
		Else
			Visitorteam.Item(4, 9).Value = "--"
			Visitorteam.Item(4, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 9).Value = "--"
			Visitorteam.Item(6, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 9).Value = "--"
			Visitorteam.Item(8, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 9).Value = "--"
			Visitorteam.Item(10, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 9).Value = "--"
			Visitorteam.Item(12, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 9).Value = "--"
			Visitorteam.Item(14, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 9).Value = "--"
			Visitorteam.Item(16, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 9).Value = "--"
			Visitorteam.Item(18, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 9).Value = "--"
			Visitorteam.Item(20, 9).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 9).Value = "--"
			Visitorteam.Item(22, 9).Style.ForeColor = Color.Black
		End If

		' Eleventh player: grid row 10, slots 134 to 142 and 190.
		If GP11.Visible = True And FGM11.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(134)) * 3) + CDec(CInt(PPG11.Text) / CInt(GP11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 0 points in 4 games with old 0.4 gives 1.2 / 4 = 0.3, a change of -0.1.
			sumr = sum - CDec(vraw(134))
			If sumr < 0 Then
				Visitorteam.Item(4, 10).Value = sumr
				Visitorteam.Item(4, 10).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 10).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 10).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 10).Value = "--"
				Visitorteam.Item(4, 10).Style.ForeColor = Color.Black
			End If
			vraw(134) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA11.Text) - CInt(THREEA11.Text) > 0 Then
				' Example: FGM 5, 3PM 5, FGA 15, 3PA 5 gives 0 / 10 = 0, since every made shot was
				' a three. With old 40.0, 120 / 4 = 30.0, a change of -10.0.
				sum = Math.Round(((CDec(vraw(135)) * 3) + 100 * CDec((CInt(FGM11.Text) - CInt(THREEM11.Text)) / (CInt(FGA11.Text) - CInt(THREEA11.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(135))
				If sumr < 0 Then
					Visitorteam.Item(6, 10).Value = sumr
					Visitorteam.Item(6, 10).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 10).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 10).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 10).Value = "--"
					Visitorteam.Item(6, 10).Style.ForeColor = Color.Black
				End If
				vraw(135) = CStr(sum)
			Else
				Visitorteam.Item(6, 10).Value = "--"
				Visitorteam.Item(6, 10).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA11.Text) > 5 Then
				' The threshold test reads THREEA11 alone. A player with 6 attempts and 0 makes
				' still reaches the division, and the rating is pulled down by about a quarter of
				' its value.
				sum = Math.Round(((CDec(vraw(136)) * 3) + 100 * CDec(CInt(THREEM11.Text) / CInt(THREEA11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(136))
				If sumr < 0 Then
					Visitorteam.Item(8, 10).Value = sumr
					Visitorteam.Item(8, 10).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 10).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 10).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 10).Value = "--"
					Visitorteam.Item(8, 10).Style.ForeColor = Color.Black
				End If
				vraw(136) = CStr(sum)
			Else
				Visitorteam.Item(8, 10).Value = "--"
				Visitorteam.Item(8, 10).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA11.Text) > 0 Then
				sum = Math.Round(((CDec(vraw(137)) * 3) + 100 * CDec(CInt(FTM11.Text) / CInt(FTA11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(137))
				If sumr < 0 Then
					Visitorteam.Item(10, 10).Value = sumr
					Visitorteam.Item(10, 10).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 10).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 10).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 10).Value = "--"
					Visitorteam.Item(10, 10).Style.ForeColor = Color.Black
				End If
				vraw(137) = CStr(sum)
			Else
				Visitorteam.Item(10, 10).Value = "--"
				Visitorteam.Item(10, 10).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(138)) * 3) + CDec(CInt(REB11.Text) / CInt(GP11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(138))
			If sumr < 0 Then
				Visitorteam.Item(12, 10).Value = sumr
				Visitorteam.Item(12, 10).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 10).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 10).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 10).Value = "--"
				Visitorteam.Item(12, 10).Style.ForeColor = Color.Black
			End If
			vraw(138) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(139)) * 3) + CDec(CInt(BLOCK11.Text) / CInt(GP11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(139))
			If sumr < 0 Then
				Visitorteam.Item(14, 10).Value = sumr
				Visitorteam.Item(14, 10).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 10).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 10).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 10).Value = "--"
				Visitorteam.Item(14, 10).Style.ForeColor = Color.Black
			End If
			vraw(139) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(140)) * 3) + CDec(CInt(STEAL11.Text) / CInt(GP11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(140))
			If sumr < 0 Then
				Visitorteam.Item(16, 10).Value = sumr
				Visitorteam.Item(16, 10).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 10).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 10).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 10).Value = "--"
				Visitorteam.Item(16, 10).Style.ForeColor = Color.Black
			End If
			vraw(140) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(139) * 10) + CInt(vraw(140) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			' A rising defence uses the same "+" text as the blended ratings but never carries a
			' decimal. For example, block 0.6 and steal 0.6 give 12, and an old 10 shows "+2".
			f = e - CInt(vraw(141))
			If f < 0 Then
				Visitorteam.Item(18, 10).Value = f
				Visitorteam.Item(18, 10).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 10).Value = "+" & CStr(f)
				Visitorteam.Item(18, 10).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 10).Value = "--"
				Visitorteam.Item(18, 10).Style.ForeColor = Color.Black
			End If
			vraw(141) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(142)) * 3) + CDec(CInt(FOUL11.Text) / CInt(GP11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 6 fouls in 3 games is 2.0; with old 2.2, (6.6 + 2) / 4 = 2.15, which rounds
			' away from zero to 2.2, so the change is zero despite a lower season rate.
			sumr = sum - CDec(vraw(142))
			If sumr < 0 Then
				Visitorteam.Item(20, 10).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 10).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 10).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 10).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 10).Value = "--"
				Visitorteam.Item(20, 10).Style.ForeColor = Color.Black
			End If
			vraw(142) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(190)) * 3) + CDec(CInt(ASSIST11.Text) / CInt(GP11.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(190))
			If sumr < 0 Then
				Visitorteam.Item(22, 10).Value = sumr
				Visitorteam.Item(22, 10).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 10).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 10).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 10).Value = "--"
				Visitorteam.Item(22, 10).Style.ForeColor = Color.Black
			End If
			vraw(190) = CStr(sum)
		Else
			Visitorteam.Item(4, 10).Value = "--"
			Visitorteam.Item(4, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 10).Value = "--"
			Visitorteam.Item(6, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 10).Value = "--"
			Visitorteam.Item(8, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 10).Value = "--"
			Visitorteam.Item(10, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 10).Value = "--"
			Visitorteam.Item(12, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 10).Value = "--"
			Visitorteam.Item(14, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 10).Value = "--"
			Visitorteam.Item(16, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 10).Value = "--"
			Visitorteam.Item(18, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 10).Value = "--"
			Visitorteam.Item(20, 10).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 10).Value = "--"
			Visitorteam.Item(22, 10).Style.ForeColor = Color.Black
		End If

		' Twelfth player: grid row 11, slots 145 to 153 and 193.
		If GP12.Visible = True And FGM12.Visible = True Then
			'max player
			'PPG (Point Per Game)
			sum = Math.Round(((CDec(vraw(145)) * 3) + CDec(CInt(PPG12.Text) / CInt(GP12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' This is the last visible-row block. Its defence slot 152 is the final slot the clamp
			' loop at the top visits.
			sumr = sum - CDec(vraw(145))
			If sumr < 0 Then
				Visitorteam.Item(4, 11).Value = sumr
				Visitorteam.Item(4, 11).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(4, 11).Value = "+" & CStr(sumr)
				Visitorteam.Item(4, 11).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(4, 11).Value = "--"
				Visitorteam.Item(4, 11).Style.ForeColor = Color.Black
			End If
			vraw(145) = CStr(sum)

			'max player
			'FG (Field Goal=2PT%)
			If CInt(FGA12.Text) - CInt(THREEA12.Text) > 0 Then
				' Example: FGM 22, 3PM 2, FGA 45, 3PA 5 gives 20 / 40 = 50; with old 52.0, (156 +
				' 50) / 4 = 51.5, a change of -0.5.
				sum = Math.Round(((CDec(vraw(146)) * 3) + 100 * CDec((CInt(FGM12.Text) - CInt(THREEM12.Text)) / (CInt(FGA12.Text) - CInt(THREEA12.Text)))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(146))
				If sumr < 0 Then
					Visitorteam.Item(6, 11).Value = sumr
					Visitorteam.Item(6, 11).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(6, 11).Value = "+" & CStr(sumr)
					Visitorteam.Item(6, 11).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(6, 11).Value = "--"
					Visitorteam.Item(6, 11).Style.ForeColor = Color.Black
				End If
				vraw(146) = CStr(sum)
			Else
				Visitorteam.Item(6, 11).Value = "--"
				Visitorteam.Item(6, 11).Style.ForeColor = Color.Black
			End If

			'max player
			'3PT%
			If CInt(THREEA12.Text) > 5 Then
				sum = Math.Round(((CDec(vraw(147)) * 3) + 100 * CDec(CInt(THREEM12.Text) / CInt(THREEA12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(147))
				If sumr < 0 Then
					Visitorteam.Item(8, 11).Value = sumr
					Visitorteam.Item(8, 11).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(8, 11).Value = "+" & CStr(sumr)
					Visitorteam.Item(8, 11).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(8, 11).Value = "--"
					Visitorteam.Item(8, 11).Style.ForeColor = Color.Black
				End If
				vraw(147) = CStr(sum)
			Else
				Visitorteam.Item(8, 11).Value = "--"
				Visitorteam.Item(8, 11).Style.ForeColor = Color.Black
			End If

			'max player
			'FT%
			If CInt(FTA12.Text) > 0 Then
				' Example: 7 of 8 is 87.5; with old 80.0, (240 + 87.5) / 4 = 81.875, which rounds
				' to 81.9, a change of +1.9.
				sum = Math.Round(((CDec(vraw(148)) * 3) + 100 * CDec(CInt(FTM12.Text) / CInt(FTA12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
				sumr = sum - CDec(vraw(148))
				If sumr < 0 Then
					Visitorteam.Item(10, 11).Value = sumr
					Visitorteam.Item(10, 11).Style.ForeColor = Color.Red
				ElseIf sumr > 0 Then
					Visitorteam.Item(10, 11).Value = "+" & CStr(sumr)
					Visitorteam.Item(10, 11).Style.ForeColor = Color.Green
				Else
					Visitorteam.Item(10, 11).Value = "--"
					Visitorteam.Item(10, 11).Style.ForeColor = Color.Black
				End If
				vraw(148) = CStr(sum)
			Else
				Visitorteam.Item(10, 11).Value = "--"
				Visitorteam.Item(10, 11).Style.ForeColor = Color.Black
			End If

			'max player
			'REB (Rebound)
			sum = Math.Round(((CDec(vraw(149)) * 3) + CDec(CInt(REB12.Text) / CInt(GP12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(149))
			If sumr < 0 Then
				Visitorteam.Item(12, 11).Value = sumr
				Visitorteam.Item(12, 11).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(12, 11).Value = "+" & CStr(sumr)
				Visitorteam.Item(12, 11).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(12, 11).Value = "--"
				Visitorteam.Item(12, 11).Style.ForeColor = Color.Black
			End If
			vraw(149) = CStr(sum)

			'max player
			'BLOCK (Blocked Shot)
			sum = Math.Round(((CDec(vraw(150)) * 3) + CDec(CInt(BLOCK12.Text) / CInt(GP12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(150))
			If sumr < 0 Then
				Visitorteam.Item(14, 11).Value = sumr
				Visitorteam.Item(14, 11).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(14, 11).Value = "+" & CStr(sumr)
				Visitorteam.Item(14, 11).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(14, 11).Value = "--"
				Visitorteam.Item(14, 11).Style.ForeColor = Color.Black
			End If
			vraw(150) = CStr(sum)

			'max player
			'STEAL (Stolen Ball)
			sum = Math.Round(((CDec(vraw(151)) * 3) + CDec(CInt(STEAL12.Text) / CInt(GP12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(151))
			If sumr < 0 Then
				Visitorteam.Item(16, 11).Value = sumr
				Visitorteam.Item(16, 11).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(16, 11).Value = "+" & CStr(sumr)
				Visitorteam.Item(16, 11).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(16, 11).Value = "--"
				Visitorteam.Item(16, 11).Style.ForeColor = Color.Black
			End If
			vraw(151) = CStr(sum)

			'max player
			'DEFNS (Defense)
			e = CInt(vraw(150) * 10) + CInt(vraw(151) * 10)
			' Defence comes from the block and steal just stored, capped at 20.
			If e > 20 Then e = 20
			f = e - CInt(vraw(152))
			If f < 0 Then
				Visitorteam.Item(18, 11).Value = f
				Visitorteam.Item(18, 11).Style.ForeColor = Color.Red
			ElseIf f > 0 Then
				Visitorteam.Item(18, 11).Value = "+" & CStr(f)
				Visitorteam.Item(18, 11).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(18, 11).Value = "--"
				Visitorteam.Item(18, 11).Style.ForeColor = Color.Black
			End If
			vraw(152) = CStr(e)


			'max player
			'FOUL (Foul By Player)
			sum = Math.Round(((CDec(vraw(153)) * 3) + CDec(CInt(FOUL12.Text) / CInt(GP12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			sumr = sum - CDec(vraw(153))
			If sumr < 0 Then
				Visitorteam.Item(20, 11).Value = sumr
				' Fewer fouls is green, more is red.
				Visitorteam.Item(20, 11).Style.ForeColor = Color.Green
			ElseIf sumr > 0 Then
				Visitorteam.Item(20, 11).Value = "+" & CStr(sumr)
				Visitorteam.Item(20, 11).Style.ForeColor = Color.Red
			Else
				Visitorteam.Item(20, 11).Value = "--"
				Visitorteam.Item(20, 11).Style.ForeColor = Color.Black
			End If
			vraw(153) = CStr(sum)

			'max player
			sum = Math.Round(((CDec(vraw(193)) * 3) + CDec(CInt(ASSIST12.Text) / CInt(GP12.Text))) / 4, 1, MidpointRounding.AwayFromZero)
			' Example: 30 assists in 20 games is 1.5; with old 2.5, (7.5 + 1.5) / 4 = 2.25, which
			' rounds away from zero to 2.3, a change of -0.2.
			sumr = sum - CDec(vraw(193))
			If sumr < 0 Then
				Visitorteam.Item(22, 11).Value = sumr
				Visitorteam.Item(22, 11).Style.ForeColor = Color.Red
			ElseIf sumr > 0 Then
				Visitorteam.Item(22, 11).Value = "+" & CStr(sumr)
				Visitorteam.Item(22, 11).Style.ForeColor = Color.Green
			Else
				Visitorteam.Item(22, 11).Value = "--"
				Visitorteam.Item(22, 11).Style.ForeColor = Color.Black
			End If
			vraw(193) = CStr(sum)
		Else
			' This is the last group of reset pairs. After it, the display section below runs for
			' all twelve rows, whatever their visibility.
			Visitorteam.Item(4, 11).Value = "--"
			Visitorteam.Item(4, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(6, 11).Value = "--"
			Visitorteam.Item(6, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(8, 11).Value = "--"
			Visitorteam.Item(8, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(10, 11).Value = "--"
			Visitorteam.Item(10, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(12, 11).Value = "--"
			Visitorteam.Item(12, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(14, 11).Value = "--"
			Visitorteam.Item(14, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(16, 11).Value = "--"
			Visitorteam.Item(16, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(18, 11).Value = "--"
			Visitorteam.Item(18, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(20, 11).Value = "--"
			Visitorteam.Item(20, 11).Style.ForeColor = Color.Black
			Visitorteam.Item(22, 11).Value = "--"
			Visitorteam.Item(22, 11).Style.ForeColor = Color.Black
		End If

		'add and send to play
		Visitorteam.Item(3, 0).Value = vraw(24)
		' Each rating column sits just left of its change column. This section runs after all
		' twelve rows, so it shows the new values, and hidden rows show their stored values
		' unchanged.
		Visitorteam.Item(5, 0).Value = vraw(25)
		' Column 7 shows the three-point value. For a visible row with five attempts or fewer, it
		' is the unchanged stored value, matching the "--" in column 8.
		Visitorteam.Item(7, 0).Value = vraw(26)
		Visitorteam.Item(9, 0).Value = vraw(27)
		Visitorteam.Item(11, 0).Value = vraw(28)
		Visitorteam.Item(13, 0).Value = vraw(29)
		Visitorteam.Item(15, 0).Value = vraw(30)
		' Defence shows as a whole number. For a hidden row it may still reflect the clamp to 20
		' at the top.
		Visitorteam.Item(17, 0).Value = vraw(31)
		' Column 19 shows the foul value, whose neighbouring change cell uses the reversed
		' colours.
		Visitorteam.Item(19, 0).Value = vraw(32)
		' Assists come from the separate run of slots, 160 plus 3 per row.
		Visitorteam.Item(21, 0).Value = vraw(160)

		' Row 1 reads from slot 35 because each row's run starts 11 slots after the previous one.
		' Row r begins at 24 + 11 * r and its assists sit at 160 + 3 * r, so row 11 reads slots
		' 145 to 153 and 193.
		Visitorteam.Item(3, 1).Value = vraw(35)
		Visitorteam.Item(5, 1).Value = vraw(36)
		Visitorteam.Item(7, 1).Value = vraw(37)
		Visitorteam.Item(9, 1).Value = vraw(38)
		Visitorteam.Item(11, 1).Value = vraw(39)
		Visitorteam.Item(13, 1).Value = vraw(40)
		Visitorteam.Item(15, 1).Value = vraw(41)
		' Column 17 shows defence as a whole number, the same capped value used for the change in
		' column 18.
		Visitorteam.Item(17, 1).Value = vraw(42)
		Visitorteam.Item(19, 1).Value = vraw(43)
		Visitorteam.Item(21, 1).Value = vraw(163)

		Visitorteam.Item(3, 2).Value = vraw(46)
		Visitorteam.Item(5, 2).Value = vraw(47)
		Visitorteam.Item(7, 2).Value = vraw(48)
		Visitorteam.Item(9, 2).Value = vraw(49)
		Visitorteam.Item(11, 2).Value = vraw(50)
		Visitorteam.Item(13, 2).Value = vraw(51)
		Visitorteam.Item(15, 2).Value = vraw(52)
		Visitorteam.Item(17, 2).Value = vraw(53)
		Visitorteam.Item(19, 2).Value = vraw(54)
		Visitorteam.Item(21, 2).Value = vraw(166)

		' Row 3 reads slots 57 to 65 and 169. For a visible row these are the values just written
		' above, so each value cell agrees with its change cell.
		Visitorteam.Item(3, 3).Value = vraw(57)
		Visitorteam.Item(5, 3).Value = vraw(58)
		Visitorteam.Item(7, 3).Value = vraw(59)
		Visitorteam.Item(9, 3).Value = vraw(60)
		Visitorteam.Item(11, 3).Value = vraw(61)
		Visitorteam.Item(13, 3).Value = vraw(62)
		Visitorteam.Item(15, 3).Value = vraw(63)
		Visitorteam.Item(17, 3).Value = vraw(64)
		Visitorteam.Item(19, 3).Value = vraw(65)
		Visitorteam.Item(21, 3).Value = vraw(169)

		Visitorteam.Item(3, 4).Value = vraw(68)
		Visitorteam.Item(5, 4).Value = vraw(69)
		Visitorteam.Item(7, 4).Value = vraw(70)
		Visitorteam.Item(9, 4).Value = vraw(71)
		Visitorteam.Item(11, 4).Value = vraw(72)
		Visitorteam.Item(13, 4).Value = vraw(73)
		Visitorteam.Item(15, 4).Value = vraw(74)
		Visitorteam.Item(17, 4).Value = vraw(75)
		Visitorteam.Item(19, 4).Value = vraw(76)
		Visitorteam.Item(21, 4).Value = vraw(172)

		' Row 5 reads slots 79 to 87 and 175, the same slots the sixth player's block updated.
		Visitorteam.Item(3, 5).Value = vraw(79)
		Visitorteam.Item(5, 5).Value = vraw(80)
		Visitorteam.Item(7, 5).Value = vraw(81)
		Visitorteam.Item(9, 5).Value = vraw(82)
		Visitorteam.Item(11, 5).Value = vraw(83)
		Visitorteam.Item(13, 5).Value = vraw(84)
		Visitorteam.Item(15, 5).Value = vraw(85)
		Visitorteam.Item(17, 5).Value = vraw(86)
		Visitorteam.Item(19, 5).Value = vraw(87)
		Visitorteam.Item(21, 5).Value = vraw(175)

		Visitorteam.Item(3, 6).Value = vraw(90)
		Visitorteam.Item(5, 6).Value = vraw(91)
		Visitorteam.Item(7, 6).Value = vraw(92)
		Visitorteam.Item(9, 6).Value = vraw(93)
		Visitorteam.Item(11, 6).Value = vraw(94)
		Visitorteam.Item(13, 6).Value = vraw(95)
		Visitorteam.Item(15, 6).Value = vraw(96)
		Visitorteam.Item(17, 6).Value = vraw(97)
		Visitorteam.Item(19, 6).Value = vraw(98)
		Visitorteam.Item(21, 6).Value = vraw(178)

		' Row 7 reads slots 101 to 109 and 181, matching the eighth player's block.
		Visitorteam.Item(3, 7).Value = vraw(101)
		Visitorteam.Item(5, 7).Value = vraw(102)
		Visitorteam.Item(7, 7).Value = vraw(103)
		Visitorteam.Item(9, 7).Value = vraw(104)
		Visitorteam.Item(11, 7).Value = vraw(105)
		Visitorteam.Item(13, 7).Value = vraw(106)
		Visitorteam.Item(15, 7).Value = vraw(107)
		Visitorteam.Item(17, 7).Value = vraw(108)
		Visitorteam.Item(19, 7).Value = vraw(109)
		Visitorteam.Item(21, 7).Value = vraw(181)

		Visitorteam.Item(3, 8).Value = vraw(112)
		Visitorteam.Item(5, 8).Value = vraw(113)
		Visitorteam.Item(7, 8).Value = vraw(114)
		Visitorteam.Item(9, 8).Value = vraw(115)
		Visitorteam.Item(11, 8).Value = vraw(116)
		Visitorteam.Item(13, 8).Value = vraw(117)
		Visitorteam.Item(15, 8).Value = vraw(118)
		Visitorteam.Item(17, 8).Value = vraw(119)
		Visitorteam.Item(19, 8).Value = vraw(120)
		Visitorteam.Item(21, 8).Value = vraw(184)

		' Row 9 reads slots 123 to 131 and 187, matching the tenth player's block.
		Visitorteam.Item(3, 9).Value = vraw(123)
		Visitorteam.Item(5, 9).Value = vraw(124)
		Visitorteam.Item(7, 9).Value = vraw(125)
		Visitorteam.Item(9, 9).Value = vraw(126)
		Visitorteam.Item(11, 9).Value = vraw(127)
		Visitorteam.Item(13, 9).Value = vraw(128)
		Visitorteam.Item(15, 9).Value = vraw(129)
		Visitorteam.Item(17, 9).Value = vraw(130)
		Visitorteam.Item(19, 9).Value = vraw(131)
		Visitorteam.Item(21, 9).Value = vraw(187)

		Visitorteam.Item(3, 10).Value = vraw(134)
		Visitorteam.Item(5, 10).Value = vraw(135)
		Visitorteam.Item(7, 10).Value = vraw(136)
		Visitorteam.Item(9, 10).Value = vraw(137)
		Visitorteam.Item(11, 10).Value = vraw(138)
		Visitorteam.Item(13, 10).Value = vraw(139)
		Visitorteam.Item(15, 10).Value = vraw(140)
		Visitorteam.Item(17, 10).Value = vraw(141)
		Visitorteam.Item(19, 10).Value = vraw(142)
		Visitorteam.Item(21, 10).Value = vraw(190)

		' This is the last row of the display. These assignments run only after every row's
		' update, so an exception earlier in the method leaves all value columns as they were
		' before this call, while some change cells and slots may already be new.
		Visitorteam.Item(3, 11).Value = vraw(145)
		Visitorteam.Item(5, 11).Value = vraw(146)
		Visitorteam.Item(7, 11).Value = vraw(147)
		Visitorteam.Item(9, 11).Value = vraw(148)
		Visitorteam.Item(11, 11).Value = vraw(149)
		Visitorteam.Item(13, 11).Value = vraw(150)
		Visitorteam.Item(15, 11).Value = vraw(151)
		Visitorteam.Item(17, 11).Value = vraw(152)
		Visitorteam.Item(19, 11).Value = vraw(153)
		' The final assists value comes from slot 193, the last slot in the assists run, which
		' starts at 160 and moves 3 per row.
		Visitorteam.Item(21, 11).Value = vraw(193)
	End Sub
#End Region
End Class
