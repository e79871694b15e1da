' Searches pump families for a requested flow in litres per hour and a height, first for
' submersible and then for vertical series. Each search reads the text boxes into the shared Caud
' and Alt fields, clears the three best-option slots, the efficiency values and the result boxes,
' and rejects out-of-range input. It then runs every family routine whose flow ceiling is at or
' above Caud, from the smallest ceiling to the largest. Around each routine a loop raises Alt by
' 0.2 until the shared AltEncontrada exceeds 97% of Alt or a per-family height cap is passed,
' which sets AltNexiste. Alt is then restored from the input before the next family runs.
Option Strict Off
Option Explicit On

Partial Public Class frmBombas
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Caudal ends False only when the flow exceeds 120000 L/h; the zero-input exits below leave it
	''' True.
	''' </summary>
	Public Sub BotãoPesquisarSubm()
		'CAUDAL(L/H);TALTMAXIMA(M);TALTCAUDMAX(M);CAUDTALTMIN(L/H);ALTURAMÍNIMA(M) PARA BOMBAS MONOFÁSICAS
		
		Caud = CDec(Val(txtLitHora.Text))
		Alt = CDec(Val(txtAltura.Text))
		
		' Clearing the option slots and efficiency values keeps results from an earlier search
		' from mixing with this one.
		MelhorAlturaOpção1 = 0
		MelhorAlturaOpção2 = 0
		MelhorAlturaOpção3 = 0
		MelhorBombaOpção1 = ""
		MelhorBombaOpção2 = ""
		MelhorBombaOpção3 = ""
		BombaEncontrada = ""
		
		RendValor = 0
		RendValor1 = 0
		RendValor2 = 0
		RendValor3 = 0
		
		txtOp1.Text = ""
		txtAlt1.Text = ""
		txtOp2.Text = ""
		txtAlt2.Text = ""
		txtOp3.Text = ""
		txtAlt3.Text = ""
		
		Caudal = True
		
		If Caud > 120000 Then
			MsgBox(Msg04, MsgBoxStyle.Critical, "Selvedor")
			Caudal = False
			Exit Sub
		End If
		
		If Caud = 0 Then Exit Sub
		If Alt = 0 Then Exit Sub
		' The blocks are cumulative, not exclusive: every family whose ceiling is at or above Caud
		' is tried. For example, Caud = 3000 skips the 1 1/2S and 2 1/2S blocks and runs the ten
		' blocks from 4S through 120S.
		If Caud < 1500 Or Caud = 1500 Then
			AltNexiste = False
			AltEncontrada = 0
			
			'1 1/2S
			Call BF1_5SCaudAlt()
			' The target rises with Alt. Starting at Alt = 50, the loop ends once AltEncontrada
			' exceeds 48.5; otherwise Alt becomes 50.2 and the next bar is 48.694. Passing the cap
			' (480 here) ends this family's search with AltNexiste set.
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				If Caud > 2800 Then Exit Do
				Alt = Alt + 0.2
				Call BF1_5SCaudAlt()
				If Alt > 480 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			' Restoring Alt is needed because the loop above raised it; without this the next
			' family would start from the raised height instead of the user's.
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 2800 Or Caud = 2800 Then
			'2 1/2S'
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF2_8SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				If Caud > 2800 Then Exit Do
				Alt = Alt + 0.2
				Call BF2_8SCaudAlt()
				If Alt > 460 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 4000 Or Caud = 4000 Then
			'4S'
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF4SCaudAlt()
			
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF4SCaudAlt()
				If Alt > 412 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 5500 Or Caud = 5500 Then
			'5 1/2S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF5_5SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF5_5SCaudAlt()
				If Alt > 460 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 10000 Or Caud = 10000 Then
			'10S
			AltNexiste = False
			AltEncontrada = 0
			
			
			Call BF10SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF10SCaudAlt()
				If Alt > 276 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 13000 Or Caud = 13000 Then
			'13S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF13SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF13SCaudAlt()
				If Alt > 253 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 20000 Or Caud = 20000 Then
			'20S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF20SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF20SCaudAlt()
				If Alt > 180 Then
					AltNexiste = True
					If EncBomb = True Then Exit Do
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 21000 Or Caud = 21000 Then
			'21S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF21SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF21SCaudAlt()
				If Alt > 401 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 35000 Or Caud = 35000 Then
			'35S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF35SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF35SCaudAlt()
				If Alt > 350 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 60000 Or Caud = 60000 Then
			'60S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF60SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF60SCaudAlt()
				If Alt > 397 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 80000 Or Caud = 80000 Then
			'80S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF80SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF80SCaudAlt()
				If Alt > 295 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtAltura.Text))
		End If
		
		If Caud < 120000 Or Caud = 120000 Then
			'120S
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF120SCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada > Alt * 0.97)
				Alt = Alt + 0.2
				Call BF120SCaudAlt()
				If Alt > 399.83 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			' After the last block Alt again holds the user's height, not the raised search value.
			Alt = CDec(Val(txtAltura.Text))
		End If
	End Sub
	
	''' <summary>
	''' The vertical search uses txtSaida minus ten times txtAltura as its height and caps the flow
	''' at 14000 L/h.
	''' </summary>
	Public Sub BotãoPesquisarVert()
		'CAUDAL(L/H);TALTURAMÁXIMA(M);TALTCAUDMÁX(M);CAUDTALTURAMIN(L/H);ALTURAMÍNIMA(CM) PARA BOMBAS MONOFÁSICAS
		
		Caud = CDec(Val(txtLitHora.Text))
		' Writing 0 into a blank height box shows the user the value used in the subtraction; Val
		' would already read a blank as 0.
		If txtAltura.Text = "" Then txtAltura.Text = CStr(0)
		' Example: txtSaida 300 and txtAltura 12 give Alt = 300 − 120 = 180.
		Alt = CDec(Val(txtSaida.Text) - (Val(txtAltura.Text) * 10))
		
		MelhorAlturaOpção1 = 0
		MelhorAlturaOpção2 = 0
		MelhorAlturaOpção3 = 0
		MelhorBombaOpção1 = ""
		MelhorBombaOpção2 = ""
		MelhorBombaOpção3 = ""
		BombaEncontrada = ""
		
		RendValor = 0
		RendValor1 = 0
		RendValor2 = 0
		RendValor3 = 0
		
		txtOp1.Text = ""
		txtAlt1.Text = ""
		txtOp2.Text = ""
		txtAlt2.Text = ""
		txtOp3.Text = ""
		txtAlt3.Text = ""
		
		' A zero or negative result means ten times txtAltura reaches txtSaida. The message
		' appends txtSaida divided by ten, for example 30 for 300. Caudal is False on this exit
		' and on the flow check below.
		If Alt <= 0 Then
			MsgBox(Msg05 & Val(txtSaida.Text) / 10, MsgBoxStyle.Critical, "Selvedor")
			Caudal = False
			Exit Sub
		Else
			Caudal = True
		End If
		
		If Caud > 14000 Then
			MsgBox(Msg04, MsgBoxStyle.Critical, "Selvedor")
			Caudal = False
			Exit Sub
		End If
		
		If Caud = 0 Then Exit Sub
		If Alt = 0 Then Exit Sub
		If Caud < 6000 Or Caud = 6000 Then
			AltNexiste = False
			AltEncontrada = 0
			
			'6V'
			
			Call BF6VCaudAlt()
			' Unlike the submersible loops, this stop test also accepts an AltEncontrada exactly
			' equal to 97% of Alt.
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada = Alt * 0.97)
				If Caud > 6000 Then Exit Do
				Alt = Alt + 0.2
				Call BF6VCaudAlt()
				If Alt > 273 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			' Alt is recomputed from both boxes, because the search height is their difference and
			' not txtAltura alone.
			Alt = CDec(Val(txtSaida.Text) - (Val(txtAltura.Text) * 10))
		End If
		
		If Caud < 9000 Or Caud = 9000 Then
			'9V'
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF9VCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada = Alt * 0.97)
				If Caud > 9000 Then Exit Do
				Alt = Alt + 0.2
				Call BF9VCaudAlt()
				If Alt > 203.07 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtSaida.Text) - (Val(txtAltura.Text) * 10))
		End If
		
		If Caud < 14000 Or Caud = 14000 Then
			'14V'
			AltNexiste = False
			AltEncontrada = 0
			
			Call BF14VCaudAlt()
			Do Until (AltEncontrada > Alt * 0.97 Or AltEncontrada = Alt * 0.97)
				If Caud > 14000 Then Exit Do
				Alt = Alt + 0.2
				Call BF14VCaudAlt()
				If Alt > 118.3 Then
					AltNexiste = True
					Exit Do
				End If
			Loop 
			Alt = CDec(Val(txtSaida.Text) - (Val(txtAltura.Text) * 10))
		End If
	End Sub
End Class
