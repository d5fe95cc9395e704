/*
 * Checks a hex license string against the current machine and exposes the resulting feature flags
 * and activation date. CodiceMacchinaRilevato gets a hex processor ID or a fixed fallback ID, and
 * Hex2Dec turns hex text into decimal text. ControlloLicenza or VerificaNumeroLicenza then
 * subtract the padded machine number and a fixed offset from the decoded license to get a
 * 14-character key. The key's first three characters set mLicenza, m15GG and mMultiAzienda, and
 * its last eight become mDataAttivazione. NLicenza must be set, for example by RecuperaLicenza,
 * before either check runs, and the getters only report what the last check left. The license, the
 * GUID and the machine-code marker are read and written through basGestioneFileXMLLicenza under
 * the "CU2015" key.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Management;
using System.Runtime.CompilerServices;

namespace SKeyLicenzaCU2015
{
    public class Licenza
    {
        /// <summary>
        /// True only when the second character of a key that passed every test is "1".
        /// </summary>
        public bool m15GG;
        /// <summary>
        /// True only when the first character of a key that passed every test is "1".
        /// </summary>
        public bool mLicenza;
        /// <summary>
        /// True only when the third character of a key that passed every test is "1".
        /// </summary>
        public bool mMultiAzienda;
        /// <summary>
        /// Raw eight characters from positions 7 to 14 of the key. ControlloLicenza resets it to
        /// empty, and only RestituiscimDataAttivazione formats it.
        /// </summary>
        public string mDataAttivazione;
        /// <summary>
        /// Hex license text that both checks decode. RecuperaLicenza loads it and SalvaLicenza
        /// stores it.
        /// </summary>
        public string NLicenza;
        /// <summary>
        /// Only stored by SalvaGUID and loaded by RecuperaGUID; neither check reads it.
        /// </summary>
        public string GUID;

        // ----------------------------------------------------------------------
        public bool RestuiscimLicenza()
        {
            return mLicenza;
        }

        // ----------------------------------------------------------------------
        public bool RestuisciM15GG()
        {
            return m15GG;
        }

        // ----------------------------------------------------------------------
        public bool RestuisciMultiAzienda()
        {
            return mMultiAzienda;
        }

        // ----------------------------------------------------------------------
        public string RestituiscimDataAttivazione()
        {
            string a = mDataAttivazione;

            // Splits the stored value into characters 1–2, 3–4 and 5–8 joined by slashes, so eight
            // characters abcdefgh become ab/cd/efgh. An empty value falls back to the current date
            // and time as text.
            if (Strings.Len(a) > 0)
            {
                a = Strings.Mid(a, 1, 2) + "/" + Strings.Mid(a, 3, 2) + "/" + Strings.Mid(a, 5, 4);
            }
            else
            {
                a = Conversions.ToString(DateAndTime.Now);
            }

            // Any result that does not parse as a date, such as one built from fewer than eight
            // characters, is replaced by the current date and time. The caller therefore always
            // gets date text.
            if (!Information.IsDate(a)) a = Conversions.ToString(DateAndTime.Now);

            return a;
        }

        // ----------------------------------------------------------------------
        public void ControlloLicenza()
        {
            // Clears all three flags and the date first. A failed or skipped check then leaves
            // them false and empty, not holding values from an earlier call.
            mLicenza = false;
            m15GG = false;
            mMultiAzienda = false;
            mDataAttivazione = "";
            // VB string comparison treats null like "", so a null or empty license skips every
            // test silently and shows no message.
            if (Operators.CompareString(NLicenza, "", false) != 0)
            {
                // ----------------------------------------------
                // Prendo il codice della macchina 
                // ----------------------------------------------
                string mCodiceMacchina = CodiceMacchinaRilevato();
                // CodiceMacchinaRilevato substitutes its fixed fallback ID whenever the processor
                // ID is blank, so this test is normally true.
                if (Operators.CompareString(mCodiceMacchina, "", false) != 0)
                {
                    // ----------------------------------------------
                    // Converto l'esadecimale in decimale
                    // ----------------------------------------------
                    mCodiceMacchina = Hex2Dec(mCodiceMacchina);

                    // prendo i 14 ultimi caratteri
                    // ----------------------------------------------
                    mCodiceMacchina = Strings.Right(mCodiceMacchina, 14);
                    // After the last 14 digits are kept, shorter values are padded with zeros on
                    // the right. For example, "12345" becomes "12345000000000", so the machine
                    // number always has 14 characters.
                    int j = 1;
                    int loopTo = 14 - Strings.Len(mCodiceMacchina);
                    for (int i = j; i <= loopTo; i++)
                        mCodiceMacchina = mCodiceMacchina + "0";

                    // ----------------------------------------------
                    // Verifico se il codice decimale è composto tutto da numeri
                    // ----------------------------------------------
                    if (!Versioned.IsNumeric(mCodiceMacchina))
                    {
                        // Non-numeric machine text shows the error dialog and returns with all
                        // flags still false.
                        Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                        return;
                    }

                    if (Operators.CompareString(NLicenza, "", false) != 0)
                    {
                        // ----------------------------------------------
                        // Converto l'esadecimale in decimale 
                        // ----------------------------------------------
                        string mMacchinaLocale = Hex2Dec(NLicenza);

                        // ----------------------------------------------
                        // togliamo il codice della macchina a quello passato
                        // ----------------------------------------------
                        string Chiave = Conversions.ToString((Conversions.ToDouble(mCodiceMacchina) + 12021971d - Conversions.ToDouble(mMacchinaLocale)) * -1d);
                        // The expression negates (machine + 12021971 − license), so the key equals
                        // the decoded license minus the machine number minus 12021971. A zero or
                        // negative key is rejected.
                        if (Conversions.ToDouble(Chiave) <= 0d)
                        {
                            Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                            return;
                        }

                        // The key's string form must be exactly 14 characters long, so a smaller
                        // positive key is rejected here.
                        if (Strings.Len(Chiave) != 14)
                        {
                            Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                            return;
                        }
                        // Each of the first six characters is compared with the digits 2 to 8, and
                        // any match rejects the key. Those positions can therefore pass only with
                        // 0, 1 or 9. For example, a key starting "12" fails when i is 2.
                        j = 2;
                        int loopTo1 = 8;
                        for (int i = j; i <= loopTo1; i++)
                        {
                            if (Operators.CompareString(Strings.Mid(Chiave, 1, 1), Conversions.ToString(i), false) == 0)
                            {
                                Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                                return;
                            }
                            if (Operators.CompareString(Strings.Mid(Chiave, 2, 1), Conversions.ToString(i), false) == 0)
                            {
                                Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                                return;
                            }
                            if (Operators.CompareString(Strings.Mid(Chiave, 3, 1), Conversions.ToString(i), false) == 0)
                            {
                                Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                                return;
                            }
                            if (Operators.CompareString(Strings.Mid(Chiave, 4, 1), Conversions.ToString(i), false) == 0)
                            {
                                Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                                return;
                            }
                            if (Operators.CompareString(Strings.Mid(Chiave, 5, 1), Conversions.ToString(i), false) == 0)
                            {
                                Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                                return;
                            }
                            if (Operators.CompareString(Strings.Mid(Chiave, 6, 1), Conversions.ToString(i), false) == 0)
                            {
                                Interaction.MsgBox("Chiave di attivazione licenza non valido. Contattare l'assistenza!", MsgBoxStyle.Critical, "Controllo Licenza");
                                return;
                            }
                        }
                        // Only an exact "1" turns a flag on; "0" or "9" leaves it false.
                        if (Operators.CompareString(Strings.Mid(Chiave, 1, 1), "1", false) == 0) mLicenza = true;
                        if (Operators.CompareString(Strings.Mid(Chiave, 2, 1), "1", false) == 0) m15GG = true;
                        if (Operators.CompareString(Strings.Mid(Chiave, 3, 1), "1", false) == 0) mMultiAzienda = true;
                        // Characters 7 to 14 are stored unformatted; RestituiscimDataAttivazione
                        // formats them later.
                        mDataAttivazione = Strings.Mid(Chiave, 7, 8);
                    }
                }
            }
        }

        /// <summary>
        /// Runs the same derivation as ControlloLicenza but reports failure as false instead of
        /// showing a dialog. It does not clear the flags first, so a failing call leaves earlier
        /// values in place and a passing call can only set flags to true. An empty machine code
        /// skips every test and returns true.
        /// </summary>
        public bool VerificaNumeroLicenza()
        {
            bool risp = true;

            // ----------------------------------------------
            // Prendo il codice della macchina 
            // ----------------------------------------------
            string mCodiceMacchina = CodiceMacchinaRilevato();
            if (Operators.CompareString(mCodiceMacchina, "", false) != 0)
            {
                // ----------------------------------------------
                // Converto l'esadecimale in decimale
                // ----------------------------------------------
                mCodiceMacchina = Hex2Dec(mCodiceMacchina);

                // prendo i 14 ultimi caratteri
                // ----------------------------------------------
                mCodiceMacchina = Strings.Right(mCodiceMacchina, 14);
                int j = 1;
                int loopTo = 14 - Strings.Len(mCodiceMacchina);
                for (int i = j; i <= loopTo; i++)
                    mCodiceMacchina = mCodiceMacchina + "0";

                // ----------------------------------------------
                // Verifico se il codice decimale è composto tutto da numeri
                // ----------------------------------------------
                if (!Versioned.IsNumeric(mCodiceMacchina))
                {
                    risp = false;
                }
                else
                {
                    if (Operators.CompareString(NLicenza, "", false) != 0)
                    {
                        // ----------------------------------------------
                        // Converto l'esadecimale in decimale 
                        // ----------------------------------------------
                        string mMacchinaLocale = Hex2Dec(NLicenza);

                        // ----------------------------------------------
                        // togliamo il codice della macchina a quello passato
                        // ----------------------------------------------
                        string Chiave = Conversions.ToString((Conversions.ToDouble(mCodiceMacchina) + 12021971d - Conversions.ToDouble(mMacchinaLocale)) * -1d);
                        if (Conversions.ToDouble(Chiave) <= 0d)
                        {
                            risp = false;
                        }
                        else
                        {
                            if (Strings.Len(Chiave) != 14)
                            {
                                risp = false;
                            }
                            else
                            {
                                j = 2;
                                int loopTo1 = 8;
                                for (int i = j; i <= loopTo1; i++)
                                {
                                    // Returns at the first forbidden digit, before any flag or the
                                    // date is touched.
                                    if (Operators.CompareString(Strings.Mid(Chiave, 1, 1), Conversions.ToString(i), false) == 0)
                                    {
                                        risp = false;
                                        return risp;
                                    }
                                    if (Operators.CompareString(Strings.Mid(Chiave, 2, 1), Conversions.ToString(i), false) == 0)
                                    {
                                        risp = false;
                                        return risp;
                                    }
                                    if (Operators.CompareString(Strings.Mid(Chiave, 3, 1), Conversions.ToString(i), false) == 0)
                                    {
                                        risp = false;
                                        return risp;
                                    }
                                    if (Operators.CompareString(Strings.Mid(Chiave, 4, 1), Conversions.ToString(i), false) == 0)
                                    {
                                        risp = false;
                                        return risp;
                                    }
                                    if (Operators.CompareString(Strings.Mid(Chiave, 5, 1), Conversions.ToString(i), false) == 0)
                                    {
                                        risp = false;
                                        return risp;
                                    }
                                    if (Operators.CompareString(Strings.Mid(Chiave, 6, 1), Conversions.ToString(i), false) == 0)
                                    {
                                        risp = false;
                                        return risp;
                                    }
                                }
                                // Reached only after all tests pass, with risp still true.
                                if (Operators.CompareString(Strings.Mid(Chiave, 1, 1), "1", false) == 0) mLicenza = true;
                                if (Operators.CompareString(Strings.Mid(Chiave, 2, 1), "1", false) == 0) m15GG = true;
                                if (Operators.CompareString(Strings.Mid(Chiave, 3, 1), "1", false) == 0) mMultiAzienda = true;
                                mDataAttivazione = Strings.Mid(Chiave, 7, 8);
                            }
                        }
                    }
                    else
                    {
                        // Unlike ControlloLicenza, an empty or null license counts as a failure
                        // here.
                        risp = false;
                    }
                }
            }
            return risp;
        }

        public string CodiceMacchinaRilevato()
        {
            // ----------------------------------------------
            // Prendo l'id del processore
            // ----------------------------------------------
            string mCodiceMacchina = "";
            // Any non-empty stored CodiceMacchinaNullo marker skips the WMI query and returns the
            // fixed fallback ID.
            string TipoAzione = basGestioneFileXMLLicenza.mLeggiDatoXml("CU2015", "CodiceMacchinaNullo");
            if (Strings.Len(TipoAzione) > 0)
            {
                mCodiceMacchina = "1F8BFBFF000206C2";
            }
            else
            {
                // Queries Win32_Processor; if several processors are listed, the loop keeps the
                // ProcessorID of the last one enumerated.
                ManagementObjectSearcher mSico = new ManagementObjectSearcher("Select * From Win32_Processor");
                try
                {
                    ManagementObjectCollection moc = mSico.Get();
                    foreach (ManagementObject mo in moc)
                        mCodiceMacchina = Conversions.ToString(mo["ProcessorID"]);
                }
                catch (NotImplementedException) { } // senza WMI (Mono) l'id resta vuoto
                mSico = null;
                // An empty ID, or one whose decimal form is not numeric, is replaced by the
                // fallback, and the marker is written as "SI" so later calls skip the query.
                if (Strings.Len(Strings.Trim(mCodiceMacchina)) == 0)
                {
                    mCodiceMacchina = "1F8BFBFF000206C2";
                    basGestioneFileXMLLicenza.mScriviDatoXml("CU2015", "CodiceMacchinaNullo", "SI");
                }
                else
                {
                    if (!Versioned.IsNumeric(Hex2Dec(mCodiceMacchina)))
                    {
                        mCodiceMacchina = "1F8BFBFF000206C2";
                        basGestioneFileXMLLicenza.mScriviDatoXml("CU2015", "CodiceMacchinaNullo", "SI");
                    }
                    else
                    {
                        // Clears the marker when a usable ID is found, so the next call queries
                        // WMI again.
                        basGestioneFileXMLLicenza.mScriviDatoXml("CU2015", "CodiceMacchinaNullo", "");
                    }
                }
            }

            // ----------------------------------------------
            // Restituisce il codice
            // ----------------------------------------------
            return mCodiceMacchina;
        }

        // ----------------------------------------------------------------------
        public void SalvaLicenza()
        {
            // Stores NLicenza under the "NLicenza" key; RecuperaLicenza reads it back into the
            // field.
            basGestioneFileXMLLicenza.mScriviDatoXml("CU2015", "NLicenza", NLicenza);
        }

        // ----------------------------------------------------------------------
        public string RecuperaLicenza()
        {
            NLicenza = basGestioneFileXMLLicenza.mLeggiDatoXml("CU2015", "NLicenza");
            return NLicenza;
        }

        // ----------------------------------------------------------------------
        public void SalvaGUID()
        {
            // Stores GUID under the "GUID" key; RecuperaGUID reads it back into the field.
            basGestioneFileXMLLicenza.mScriviDatoXml("CU2015", "GUID", GUID);
        }

        // ----------------------------------------------------------------------
        public string RecuperaGUID()
        {
            GUID = basGestioneFileXMLLicenza.mLeggiDatoXml("CU2015", "GUID");
            return GUID;
        }

        // ----------------------------------------------------------------------
        private string Hex2Dec(object numero)
        {
            object carattere;
            object decimale = 0;
            // For each character, multiplies the running total by 16 and adds the character's
            // zero-based position in "0123456789ABCDEF". For example, "1F" gives 0×16+1 = 1, then
            // 1×16+15 = 31, returned as "31".
            long loopTo = Strings.Len(RuntimeHelpers.GetObjectValue(numero));
            for (var i = 1; i <= loopTo; i++)
            {
                decimale = Operators.MultiplyObject(decimale, 16);
                carattere = Strings.Mid(Conversions.ToString(numero), i, 1);
                // The match is case-sensitive, so lowercase letters and any other characters are
                // not found. InStr then returns 0, and that digit contributes −1.
                decimale = Operators.SubtractObject(Operators.AddObject(decimale, Strings.InStr("0123456789ABCDEF", Conversions.ToString(carattere), CompareMethod.Binary)), 1);
            }

            return Conversions.ToString(decimale);
        }
    }
}
