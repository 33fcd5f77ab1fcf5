Imports System.Security.Cryptography

Public Enum ModifierType
    NoModifier = 0
    AdditionModifier = 1
    SubtractionModifier = 2
    MultiplicationModifier = 3
    DivisionModifier = 4
End Enum

Public Class RollGenerator
    Function RangeFormula(ByVal lStart As Integer, ByVal lEnd As Integer, Optional ByVal lModifier As Integer = 0, Optional ByVal eModifierType As ModifierType = ModifierType.NoModifier) As Integer
        Dim lPotential As Integer
        Dim lRandom As Integer
        Dim lResult As Integer

        'Randomizer
        lPotential = (lEnd - lStart) + 1
        ' The count is inclusive, so "5-10" gives 6 values; lRandom is 0..5 and adding lStart
        ' yields 5..10. If lEnd is lStart - 1, this is zero and the Mod in GetRandomNumber throws
        ' DivideByZeroException.
        lRandom = GetRandomNumber(lPotential)

        Select Case eModifierType
            Case ModifierType.AdditionModifier
                lResult = lRandom + lStart + lModifier
            Case ModifierType.SubtractionModifier
                lResult = lRandom + lStart - lModifier
            Case ModifierType.MultiplicationModifier
                lResult = (lRandom + lStart) * lModifier
            Case ModifierType.DivisionModifier
                ' "\" drops the remainder, so odd totals all halve the same way: 7\2 = 3 and 5\2 =
                ' 2. A zero modifier throws DivideByZeroException.
                lResult = (lRandom + lStart) \ lModifier
            Case Else
                lResult = lRandom + lStart
        End Select

        Return lResult
    End Function

    Function DiceFormula(ByVal lQuantity As Integer, ByVal iDiceType As Integer, Optional ByVal lModifier As Integer = 0, Optional ByVal eModifierType As ModifierType = ModifierType.NoModifier) As Integer
        Dim lResult As Integer = 0
        Dim lRoll As Integer
        Dim lFinal As Integer
        Dim l As Integer

        For l = 1 To lQuantity
            ' GetRandomNumber returns 0..iDiceType-1, so adding 1 gives a face from 1 to
            ' iDiceType. A quantity below 1 skips the loop and leaves the sum at 0.
            lRoll = (GetRandomNumber(iDiceType)) + 1
            lResult = lResult + lRoll
        Next

        'The dice are rolled - now let's add the modifier
        Select Case eModifierType
            Case ModifierType.AdditionModifier
                lFinal = lResult + lModifier
            Case ModifierType.SubtractionModifier
                lFinal = lResult - lModifier
            Case ModifierType.MultiplicationModifier
                lFinal = lResult * lModifier
            Case ModifierType.DivisionModifier
                lFinal = lResult \ lModifier
            Case Else
                lFinal = lResult
        End Select

        Return lFinal
    End Function

    Function FormulaParser(ByVal sFormula As String) As Integer
        Dim bModifierExists As Boolean

        Dim eModifierType As ModifierType
        Dim iPos As Integer
        Dim lQuantity As Integer
        Dim lDie As Integer
        Dim lModifier As Integer
        Dim lModStart As Integer
        Dim lResult As Integer
        Dim sDiceType As String
        Dim sModType As String

        'Normalize the string
        sFormula = UCase$(sFormula)
        ' This runs before the "D" test below, so a doubling suffix on a range such as "5-10/D" is
        ' not mistaken for dice.
        sFormula = sFormula.Replace("/D", "*2") '// to handle criticals...
        sFormula = sFormula.Replace("/H", "/2") '//  for cases of "half-bonus"
        sFormula = sFormula.Replace("D%", "D100") '//  for percentile dice...

        'Determine whether we are working with dice or a general range
        If InStr(1, sFormula, "D", vbBinaryCompare) > 0 Then
            sDiceType = "D"
        Else
            If InStr(1, sFormula, "-", vbBinaryCompare) > 0 Then
                sDiceType = "-"
            Else
                ' A bare number such as "7" becomes the range "7-7", which always yields 7.
                sFormula = sFormula + "-" + sFormula
                sDiceType = "-"
            End If
        End If

        'Extract the quantity value (the first number in the string)
        iPos = InStr(1, sFormula, sDiceType, vbBinaryCompare)
        ' For "D6" the left part is empty, Val gives 0, and the quantity then defaults to 1. A range
        ' keeps its start, so "0-5" can roll 0 and a bare "0" gives 0.
        lQuantity = Val(Left(sFormula, iPos - 1))

        'Get Quantity
        If lQuantity = 0 And sDiceType = "D" Then lQuantity = 1

        'Determine the modifier type
        '' BUGFIX: check for "X" and "/" before you decide that it is just a subtraction!
        If InStr(iPos + 1, sFormula, "+", vbBinaryCompare) <> 0 Then
            ' The search starts after the dice or range separator, so the range dash is never
            ' taken as subtraction. Only the first symbol in this order counts.
            bModifierExists = True
            sModType = "+"
            eModifierType = ModifierType.AdditionModifier
        ElseIf InStr(iPos + 1, sFormula, "/", vbBinaryCompare) <> 0 Then
            bModifierExists = True
            sModType = "/"
            eModifierType = ModifierType.DivisionModifier
        ElseIf InStr(iPos + 1, sFormula, "*", vbBinaryCompare) <> 0 Then
            bModifierExists = True
            sModType = "*"
            eModifierType = ModifierType.MultiplicationModifier
        ElseIf InStr(iPos + 1, sFormula, "X", vbBinaryCompare) <> 0 Then
            bModifierExists = True
            sModType = "X"
            eModifierType = ModifierType.MultiplicationModifier
        ElseIf InStr(iPos + 1, sFormula, "-", vbBinaryCompare) <> 0 Then
            bModifierExists = True
            sModType = "-"
            eModifierType = ModifierType.SubtractionModifier
        Else
            bModifierExists = False
        End If

        'Extract the die size (the first number after the first alphabetical character)
        'and the modifier value (if any)
        If bModifierExists = True Then
            lModStart = InStr(iPos + 1, sFormula, sModType, vbBinaryCompare)
            ' The length equals lModStart - iPos and so includes the modifier symbol. Val stops at
            ' it: for "3D6+2" it reads "6+" as 6.
            lDie = Val(Mid(sFormula, iPos + 1, lModStart - 1 - iPos + 1))
            ' The modifier is parsed recursively, so it may itself be dice ("3D6+1D4"). A plain
            ' "2" becomes the range "2-2".
            lModifier = FormulaParser(Right(sFormula, Len(sFormula) - lModStart))
        Else
            lDie = Val(Right(sFormula, Len(sFormula) - iPos))
        End If

        'Actually calculate a value from the results above
        If sDiceType = "D" Then
            lResult = DiceFormula(lQuantity, lDie, lModifier, eModifierType)
        Else
            lResult = RangeFormula(lQuantity, lDie, lModifier, eModifierType)
        End If

        'Return the result to the user
        FormulaParser = lResult
    End Function

    Function SimpleByteGenerator() As Byte
        'Return the result to the user
        Return GetRandom()
    End Function


    Private Function GetRandom() As Byte
        ' A new Random seeded from the clock repeats its byte within a millisecond, so the byte
        ' comes from the same generator as the dice: 0..255.
        Return CByte(GetRandomNumber(256))
    End Function
    Private Function GetRandomNumber(ByVal noZeros As Boolean) As Integer
        ' Create a byte array to hold the random value. 
        Dim randomNumber(1) As Byte
        ' Create a new instance of the RNGCryptoServiceProvider. 
        Dim Gen As New RNGCryptoServiceProvider()
        ' Fill the array with a random value.
        If noZeros Then
            Gen.GetNonZeroBytes(randomNumber)
        Else
            Gen.GetBytes(randomNumber)
        End If
        ' Return the random number.
        Return CInt(randomNumber(0))
    End Function
    Private Function GetRandomNumber(ByVal high As Integer) As Integer
        ' Create a byte array to hold the random value.
        Dim randomNumber(4) As Byte
        Dim intResult As Integer

        Dim Gen As New RNGCryptoServiceProvider
        ' The array holds five bytes, and ToInt32 reads only the first four.
        Gen.GetBytes(randomNumber)
        Gen.Dispose()

        ' Convert 4 bytes into a 32-bit integer value. 
        intResult = BitConverter.ToInt32(randomNumber, 0)

        ' Mod keeps the dividend's sign, and Abs maps that into 0..high-1; for example, -7 Mod 6 =
        ' -1 gives 1.
        Return (Math.Abs(intResult Mod high))
    End Function
    Private Function GetRandomNumber() As Double
        Dim intR As New Random()
        Return intR.NextDouble()
    End Function
    Private Function GetRandomNumber(ByVal low As Integer, ByVal high As Integer) As Integer
        Dim intR As New Random()
        Return intR.Next(low, high)
    End Function
End Class
