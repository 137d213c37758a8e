' Rounds a Decimal to a given number of decimal places, half away from zero, by scaling up,
' shifting half a unit toward the sign, truncating, then scaling back.
Option Explicit On
Option Strict On

Public Class Arrondissement

   Public Shared Function Arrondir(ByVal nombre As Decimal, ByVal nbDecimals As Integer) As Decimal
      Dim fact As Decimal = 0
      Dim signe As Integer = 0
      Dim resultat As Decimal = 0
      Try
         fact = CDec(Math.Pow(10, nbDecimals))
         signe = Math.Sign(nombre)
         ' With 2.345 and 2 places: 234.5 + 0.5 = 235, so the result is 2.35; with -2.345, -234.5
         ' - 0.5 = -235, so the result is -2.35.
         resultat = Decimal.Truncate((nombre * fact) + 0.5D * signe) / fact
      Catch ex As Exception
         ' Any failure, such as an overflow when scaling, is rethrown with both inputs in the
         ' message.
         Throw New Exception("Erreur Fonction Arrondir(" & nombre & "," & nbDecimals & ")", ex)
      End Try
      Return resultat
   End Function

End Class
