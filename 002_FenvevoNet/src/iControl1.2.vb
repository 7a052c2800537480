' Handles the choice of an income type and the split of its amount between the "Inc" and "Spo"
' sides of one entry control. ComboIncomeWhenUsrSelect finds the selected text in iTemsList,
' checks per-object and per-group limits against the shared Flag.IncList, records the type in Data
' and sets up the rate and expense controls before raising EventSelectIncome. Typed rate changes
' go through ComboRate_Changed, which writes the complement into the opposite box and calls
' ThinkAverageComboRate_1 or _2. Those split income and withholding by percentage, store the
' results in Data.Inc or Data.Spo and in the Flag.IncList entry, and call _65Setting. The shared
' Abs flag ends re-entrant calls while one side writes the other.
Imports Material.Design

Partial Public Class iControl1
	Inherits System.Windows.Forms.UserControl

	Private Sub ComboIncomeWhenUsrSelect(sender As Object, e As EventArgs)
		If sender.SelectedIndex >= 0 Then
			Dim Lists = From p In iTemsList
						Where p.incText = sender.SelectedItem


			If Lists.Count > 0 Then
				Console.WriteLine("select income code= " & Lists(0).incCode)
				ClearSide(0)
				txtIncome.Clear()
				txtWth.Clear()
				Dim xLimit As Integer = Lists(0).incMaxObj
				If xLimit > 0 Then
					If Lists(0).incCode = "301" Or Lists(0).incCode = "843" Then
						' Codes 301 and 843 allow one extra entry when Flag.spo._incomeType is 1
						' or 3.
						If Flag.spo._incomeType = 1 Or Flag.spo._incomeType = 3 Then
							xLimit += 1
						End If
					End If
					Dim MyList = From p In Flag.IncList Where p.Key = Data._objID
					' Entries under this object's key are counted against the limit. Reaching it
					' shows the type's EcWhenMax text and clears both the selection and
					' Data._code.
					If MyList.Count >= xLimit Then
						Call Msg.Show(Lists(0).EcWhenMax, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
						ComboIncom.SelectedIndex = -1
						Data._code = ""
						Exit Sub
					End If
				End If


				If Lists(0).P100Fix Then
					' P100Fix types drop the entry at index 1 from both rate combos, which is the
					' " 50" that the else branch re-inserts. The 3 and 2 count checks stop a
					' double removal or a double insert.
					If ComboRateInc.Items.Count = 3 Then
						ComboRateInc.Items.RemoveAt(1)
						ComboRateSpo.Items.RemoveAt(1)
					End If
				Else
					If ComboRateInc.Items.Count = 2 Then
						ComboRateInc.Items.Insert(1, "  50")
						ComboRateSpo.Items.Insert(1, "  50")
					End If
				End If

				If tmpIncSelected IsNot Nothing Then
					' The previous pending entry of this control is removed before the group
					' check, so re-selecting does not count against its own group limit.
					Flag.IncList.Remove(Data._objID)
					tmpIncSelected = Nothing
				End If

				If Lists(0).incGroup <> "" Then
					Console.WriteLine(" group= " & Lists(0).incGroup)
						Dim checkFlag As Boolean = False
						Dim ListExprent = From p In Flag.IncList
											Where p.Value.Group = Lists(0).incGroup
											Select p.Value

						' A code already registered with Exp set is always accepted; otherwise the
						' distinct codes of the group must stay below incMaxChoose, or E0538 cancels the
						' selection.
						If ListExprent.Count > 0 Then
							Dim ListCode = From p In ListExprent
										   Where p.Exp = True

							If ListCode.Count > 0 Then
								checkFlag = True
							Else
								Dim ListIncome = From p In ListExprent
												 Select p.IncCode
												 Distinct
								If ListIncome.Count < Lists(0).incMaxChoose Then
									checkFlag = True
								Else
									Call Msg.Show("E0538", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
									ComboIncom.SelectedIndex = -1
									Exit Sub
								End If
							End If
						Else
							checkFlag = True
						End If

					' The entry is kept in tmpIncSelected, so the next selection can withdraw it
					' from Flag.IncList.
					tmpIncSelected = New Inclist() With {
						.ObjId = Data._objID,
						.IncCode = Lists(0).incCode,
						.Group = Lists(0).incGroup
					}

					If checkFlag Then
						Flag.IncList.Add(Data._objID, tmpIncSelected)
					End If
				End If

				Data._code = Lists(0).incCode
				' Charges apply when the type has either an expense rate or the incTrueFlag
				' variant.
				Data.f_Charges = Lists(0).incExp Or Lists(0).incTrueFlag
				Data.d_ch_rate = Lists(0).incExpRate
				CurrentSet = Lists(0)

				' Descriptions of 75 characters or more widen the combo by 50 pixels on each such
				' selection.
				If Lists(0).incText.Length >= 75 Then
					sender.Width += 50
				End If

				With Lists(0)
					PanelExprateVisible = .incExp Or .incTrueFlag
					txtExprate.Text = .incExpRate
					txtExprate.Visible = .incExp
					ChkBoxIndc1.Visible = .incExp
					ChkBoxIndc1.Enabled = .incExp

					txtExp.Visible = .incTrueFlag
					ChkBoxIndc2.Visible = .incTrueFlag
					ChkBoxIndc2.Enabled = .incTrueFlag
					If PanelExprateVisible Then
						' A paired iControl1 stored in Flag.xtest under Data._objID2 supplies the
						' certificate check states, so both controls agree. Without one, the
						' certificate box is checked by default.
						Dim list = From p In Flag.xtest
								   Where p.Value IsNot Nothing AndAlso p.Value.GetType.Name = GetType(iControl1).Name AndAlso p.Key = Data._objID2
								   Select p.Value

						If list.Count > 0 Then
							ChkBoxIndc1.CheckState = list(0).ChkBoxIndc1.CheckState
							ChkBoxIndc2.CheckState = list(0).ChkBoxIndc2.CheckState
						Else

							If .incExp Then
								'True is contain certificate
								If ChkBoxIndc1.Visible Then
									ChkBoxIndc2.CheckState = CheckState.Unchecked
									ChkBoxIndc1.Checked = True
									RaiseEvent ExpTrueStory(False)
								End If
							ElseIf .incTrueFlag Then
								'False is contain not-certificate here

							End If
						End If
					End If

					' incInputRate makes the rate boxes free-typed (Simple); otherwise they are
					' fixed lists.
					Dim temp1 As Object = IIf(.incInputRate, ComboBoxStyle.Simple, ComboBoxStyle.DropDownList)

					With ComboRateInc
						If Not (.DropDownStyle = temp1) Then
							.DropDownStyle = temp1
							' A style change clears that side, because values entered under the
							' old style no longer fit.
							ClearSide(1)
						End If
					End With
					With ComboRateSpo
						If Not (.DropDownStyle = temp1) Then
							.DropDownStyle = temp1
							ClearSide(2)
						End If
					End With

					' Typed rates are handled as they change; list-style rate boxes use ComboRateInc/Spo handlers.
					If .incInputRate Then

						AddHandler ComboRateInc.SelectedIndexChanged, AddressOf ComboRate_Changed
						AddHandler ComboRateSpo.SelectedIndexChanged, AddressOf ComboRate_Changed
					Else
						RemoveHandler ComboRateInc.SelectedIndexChanged, AddressOf ComboRate_Changed
						RemoveHandler ComboRateSpo.SelectedIndexChanged, AddressOf ComboRate_Changed
					End If

					txtIncome.Focus()
				End With
				' Raised only after Data and the controls reflect the new type.
				RaiseEvent EventSelectIncome(Me, Data._code, Data._objID)

			End If
		End If
	End Sub

	Private Sub ComboRate_Changed(sender As Object, e As EventArgs)
		' Only typed boxes are handled here. The opposite box gets the complement, for example 30
		' gives 70, 100 or more blanks it, and a zero or blank rate gives 100.
		If sender.DropDownStyle = ComboBoxStyle.Simple Then
			If sender.todbl > 0 Then
				If sender.todbl >= 100 Then
					ReverseObject(sender).text = ""
				Else
					ReverseObject(sender).text = 100 - sender.ToDbl
				End If
			Else
				ReverseObject(sender).text = 100
			End If
			' The Tag "Inc" selects the Inc-side calculation; any other tag selects the Spo side.
			If sender.tag = "Inc" Then
				Call ThinkAverageComboRate_1()
			Else
				Call ThinkAverageComboRate_2()
			End If
		End If
	End Sub

	Private Function ThinkAverageComboRate_1()
		With ComboRateInc
			' Abs is set while this pair is writing the opposite box. Any nested call returns at
			' once, and the flag is cleared at the end.
			If Abs Then Return 0
			If .ToDbl > 0 Then
				If .DropDownStyle = ComboBoxStyle.DropDownList Then
					Dim value As String = .SelectedItem.ToString.Trim
					' In list style, choosing 50 on one side also selects index 1 on the other
					' side, so both show 50.
					If value = "50" Then
						ComboRateSpo.SelectedIndex = 1
					ElseIf value = "100" Then
						' A 100% share for code 301 or 843 is refused if any Flag.IncList entry
						' has Exp or TrueCase set. Code 301 shows E0529, code 843 shows E0239, and
						' the selection is cleared.
						If Data._code = "301" Or Data._code = "843" Then
							Dim ListCode = From p In Flag.IncList
										  Where p.Value.Exp = True OrElse p.Value.TrueCase = True
										  Select Item = p.Value

							If Data._code = "301" Then
								If ListCode.Count > 0 Then
									ComboRateInc.SelectedIndex = -1
									Call Msg.Show("E0529", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
									Return 0
								End If
							ElseIf Data._code = "843" Then
								If ListCode.Count > 0 Then
									ComboRateInc.SelectedIndex = -1
									Call Msg.Show("E0239", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
									Return 0
								End If
							End If
						End If

						' Once this side takes 100, any share above 1 on the Spo side is cleared.
						If ComboRateSpo.ToDbl > 1 Then
							ClearSide(2)
							ComboRateSpo.SelectedIndex = -1
						End If
					End If
				Else
					If .ToDbl > 100 Then
						ComboRateInc.Text = "100"
					End If
					' A typed rate leaves the remainder to the Spo side. For example, 37.5 gives
					' 62.5, rounded to 2 decimals.
					Dim xr As Decimal = 100 - .ToDbl
					If xr <= 0 Then
						Abs = True
						ComboRateSpo.Text = ""
						ClearSide(2)
					Else
						ComboRateSpo.Text = Math.Round(xr, 2)
					End If
				End If

				If txtIncome.Text = "" Then
					txtIncomeInc.Clear()
				Else
					' The share is rate/100 times the total. For example, 40 on an income of
					' 25,000 gives 10,000.00.
					txtIncomeInc.Text = (.ToDbl / 100 * txtIncome.ValueDbl).ToString
					txtIncomeInc.SetFormat("#,##0.00")
				End If

				If txtWth.Text = "" Then
					txtWthInc.Clear()
				Else
					txtWthInc.Text = (.ToDbl / 100 * txtWth.ValueDbl).ToString
					txtWthInc.SetFormat("#,##0.00")
				End If
				' An empty ID on this side is copied from the Spo side when that field is visible.
				If txtNidInc.Text = "" And txtNidSpo.Text <> "" And txtNidSpo.Visible = True Then
					txtNidInc.Text = txtNidSpo.Text
				End If

				' The over-65 field is editable only when the Inc person's _ageOver flag is set.
				txt65Inc.ReadOnly = Not Flag.inc._ageOver
				txtNidInc.ReadOnly = False


			' Choosing index 0 here while the other side has a selection resets the other side.
			ElseIf .SelectedIndex = 0 AndAlso ComboRateSpo.SelectedIndex > 0 Then
				ComboRateSpo.SelectedIndex = -1
			End If

			' A zero or blank rate empties this side and locks its ID. In typed style the other
			' side is blanked too.
			If .ToDbl <= 0 Then
				txtExpInc.Clear()
				ClearSide(1)
				txtNidInc.ReadOnly = True
				If .DropDownStyle = ComboBoxStyle.Simple Then
					ComboRateSpo.Text = ""
					ClearSide(2)
				End If
			End If
		End With

		' Data.Inc is written on every path that gets past the Abs check, including the clearing
		' paths.
		Data.Inc.d_percent = ComboRateInc.ToDbl
		Data.Inc.d_income = txtIncomeInc.ValueDbl
		Data.Inc.s_income = txtIncomeInc.Text
		Data.Inc.d_wth = txtWthInc.ValueDbl
		Data.Inc.s_wth = txtWthInc.Text

		' Both rates are mirrored into the Flag.IncList entry of this object.
		Dim list = From p In Flag.IncList
				   Where p.Value.ObjId = Data._objID
				   Select p.Value

		If list.Count > 0 Then
			list.First().RateInc = ComboRateInc.ToDbl
			list.First().RateSpo = ComboRateSpo.ToDbl
		End If

		Call _65Setting(False)
		Abs = False
		Return 0
	End Function

	''' <summary>
	''' Mirrors ThinkAverageComboRate_1 for the Spo side, with Inc and Spo swapped throughout.
	''' </summary>
	Private Function ThinkAverageComboRate_2()
		With ComboRateSpo
			If Abs Then Return 0
			If .ToDbl > 0 Then
				If .DropDownStyle = ComboBoxStyle.DropDownList Then
					' List-style handling runs only when an item is actually selected.
					If .SelectedItem IsNot Nothing Then

						Dim value As String = .SelectedItem.ToString.Trim
						If value = "50" Then
							ComboRateInc.SelectedIndex = 1
						ElseIf value = "100" Then
							If Data._code = "301" Or Data._code = "843" Then
								Dim ListCode = From p In Flag.IncList
											   Where p.Value.Exp = True OrElse p.Value.TrueCase = True
											   Select Item = p.Value

								If Data._code = "301" Then
									If ListCode.Count > 0 Then
										ComboRateSpo.SelectedIndex = -1
										Call Msg.Show("E0529", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
										Return 0
									End If
								ElseIf Data._code = "843" Then
									If ListCode.Count > 0 Then
										ComboRateSpo.SelectedIndex = -1
										Call Msg.Show("E0239", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
										Return 0
									End If
								End If
							End If

							If ComboRateInc.ToDbl > 1 Then
								ClearSide(1)
								ComboRateInc.SelectedIndex = -1
							End If
						End If
					End If
				Else
					If .ToDbl > 100 Then
						ComboRateSpo.Text = "100"
					End If
					' The remainder goes to the Inc side, and a result of 0 or less blanks that
					' side under Abs.
					Dim xr As Decimal = 100 - .ToDbl
					If xr <= 0 Then
						Abs = True
						ComboRateInc.Text = ""
						ClearSide(1)
					Else
						ComboRateInc.Text = Math.Round(xr, 2)
					End If
				End If

				If txtIncome.Text = "" Then
					txtIncomeSpo.Clear()
				Else
					txtIncomeSpo.Text = (.ToDbl / 100 * txtIncome.ValueDbl).ToString
					txtIncomeSpo.SetFormat("#,##0.00")
				End If

				If txtWth.Text = "" Then
					txtWthSpo.Clear()
				Else
					txtWthSpo.Text = (.ToDbl / 100 * txtWth.ValueDbl).ToString
					txtWthSpo.SetFormat("#,##0.00")
				End If
				' The ID is copied from the Inc side only when the Spo ID field is visible.
				If txtNidSpo.Text = "" And txtNidInc.Text <> "" And txtNidSpo.Visible = True Then
					txtNidSpo.Text = txtNidInc.Text
				End If

				txt65Spo.ReadOnly = Not Flag.spo._ageOver
				txtNidSpo.ReadOnly = False
			ElseIf .SelectedIndex = 0 AndAlso ComboRateInc.SelectedIndex > 0 Then
				ComboRateInc.SelectedIndex = -1
			End If

			If .ToDbl <= 0 Then
				txtExpSpo.Clear()
				ClearSide(2)
				txtNidSpo.ReadOnly = True
				If .DropDownStyle = ComboBoxStyle.Simple Then
					ComboRateInc.Text = ""
					ClearSide(1)
				End If
			End If

		End With

		' The results are stored for the Spo side and then in the shared Flag.IncList entry, the
		' same way as on the Inc side.
		Data.Spo.d_percent = ComboRateSpo.ToDbl
		Data.Spo.d_income = txtIncomeSpo.ValueDbl
		Data.Spo.s_income = txtIncomeSpo.Text
		Data.Spo.d_wth = txtWthSpo.ValueDbl
		Data.Spo.s_wth = txtWthSpo.Text

		Dim list = From p In Flag.IncList
				   Where p.Value.ObjId = Data._objID
				   Select p.Value
		If list.Count > 0 Then
			list.First().RateInc = ComboRateInc.ToDbl
			list.First().RateSpo = ComboRateSpo.ToDbl
		End If

		Call _65Setting(False)
		Abs = False
		Return 0
	End Function

End Class
