/*
 * Builds the address book's country picker from two tables that share the same integer keys: one
 * maps each key to a country name, the other to that country's international dialing prefix. The
 * names are loaded into ComboBoxPaeseRubrica in key order, so a combo box position is also a key.
 * When the selection changes, the handler uses the selected index to look up the prefix and writes
 * it into the prefix box and the number box. Both fill methods must run before the combo box is
 * populated. Both tables must also keep the same keys, 0 through 93, so that each name stays
 * paired with its prefix.
 */
using System;
using System.Windows.Forms;
using System.Xml.XPath;
using Controlli;
using System.Drawing.Printing;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        #region Rubrica
        /// <summary>
        /// Fills the name table with keys 0 to 93, alphabetical after key 0. Each key must match
        /// the entry with the same key in international_code_Riempi, so adding a country means
        /// adding it to both methods and renumbering the keys after it in both.
        /// </summary>
        private void international_country_Riempi()
        {
            // Key 0 is a catch-all entry paired with a bare "+" prefix, which leaves the user to
            // type the country code by hand.
            statoInternazionali.Add(0, "Other");
            statoInternazionali.Add(1, "Afghanistan");
            statoInternazionali.Add(2, "Albania");
            statoInternazionali.Add(3, "Andorra");
            statoInternazionali.Add(4, "Argentine");
            statoInternazionali.Add(5, "Armenia");
            statoInternazionali.Add(6, "Australia");
            statoInternazionali.Add(7, "Austria");
            statoInternazionali.Add(8, "Bahrain");
            statoInternazionali.Add(9, "Belarus");
            statoInternazionali.Add(10, "Belgium");
            statoInternazionali.Add(11, "Bolivia");
            statoInternazionali.Add(12, "Bosnia and Herzegovina");
            statoInternazionali.Add(13, "Brazil");
            statoInternazionali.Add(14, "Brunei");
            statoInternazionali.Add(15, "Bulgaria");
            statoInternazionali.Add(16, "CANADA");
            statoInternazionali.Add(17, "Chile");
            statoInternazionali.Add(18, "China");
            statoInternazionali.Add(19, "Colombia");
            statoInternazionali.Add(20, "Costa Rica");
            statoInternazionali.Add(21, "Croatia");
            statoInternazionali.Add(22, "Cuba");
            statoInternazionali.Add(23, "Cyprus");
            statoInternazionali.Add(24, "Czech Republic");
            statoInternazionali.Add(25, "Denmark");
            statoInternazionali.Add(26, "Ecuador");
            statoInternazionali.Add(27, "Egypt");
            statoInternazionali.Add(28, "Estonia");
            statoInternazionali.Add(29, "Finland");
            statoInternazionali.Add(30, "France");
            statoInternazionali.Add(31, "Georgia");
            statoInternazionali.Add(32, "Germany");
            statoInternazionali.Add(33, "Gibraltar");
            statoInternazionali.Add(34, "Greece");
            statoInternazionali.Add(35, "Greenland");
            statoInternazionali.Add(36, "Hong Kong");
            statoInternazionali.Add(37, "Hungary");
            statoInternazionali.Add(38, "Iceland");
            statoInternazionali.Add(39, "India");
            statoInternazionali.Add(40, "Indonesia");
            statoInternazionali.Add(41, "Iran");
            statoInternazionali.Add(42, "Ireland");
            statoInternazionali.Add(43, "Israel");
            statoInternazionali.Add(44, "Italy");
            statoInternazionali.Add(45, "Japan");
            statoInternazionali.Add(46, "Kazakhstan");
            statoInternazionali.Add(47, "Korea");
            statoInternazionali.Add(48, "Latvia");
            statoInternazionali.Add(49, "Liechtenstein");
            statoInternazionali.Add(50, "Lithuania");
            statoInternazionali.Add(51, "Luxembourg");
            statoInternazionali.Add(52, "Macao");
            statoInternazionali.Add(53, "Maldives");
            statoInternazionali.Add(54, "Malta");
            statoInternazionali.Add(55, "Mexico");
            statoInternazionali.Add(56, "Moldova");
            statoInternazionali.Add(57, "Monaco");
            statoInternazionali.Add(58, "Montenegro");
            statoInternazionali.Add(59, "Netherlands");
            statoInternazionali.Add(60, "New Zealand");
            statoInternazionali.Add(61, "Norway");
            statoInternazionali.Add(62, "Pakistan");
            statoInternazionali.Add(63, "Panama");
            statoInternazionali.Add(64, "Paraguay");
            statoInternazionali.Add(65, "Peru");
            statoInternazionali.Add(66, "Philippines");
            statoInternazionali.Add(67, "Poland");
            statoInternazionali.Add(68, "Portugal");
            statoInternazionali.Add(69, "Puerto Rico");
            statoInternazionali.Add(70, "Qatar");
            statoInternazionali.Add(71, "Romania");
            statoInternazionali.Add(72, "Russian Federation");
            statoInternazionali.Add(73, "San Marino");
            statoInternazionali.Add(74, "Saudi Arabia");
            statoInternazionali.Add(75, "Serbia");
            statoInternazionali.Add(76, "Singapore");
            statoInternazionali.Add(77, "Slovak Republic");
            statoInternazionali.Add(78, "Slovenia");
            statoInternazionali.Add(79, "Spain");
            statoInternazionali.Add(80, "Sweden");
            statoInternazionali.Add(81, "Switzerland");
            statoInternazionali.Add(82, "Taiwan");
            statoInternazionali.Add(83, "Thailand");
            statoInternazionali.Add(84, "Tunisia");
            statoInternazionali.Add(85, "Turkey");
            statoInternazionali.Add(86, "Ukraine");
            statoInternazionali.Add(87, "United Arab Emirates");
            statoInternazionali.Add(88, "United Kingdom");
            statoInternazionali.Add(89, "United States of America");
            statoInternazionali.Add(90, "Uruguay");
            statoInternazionali.Add(91, "Uzbekistan");
            statoInternazionali.Add(92, "Venezuela");
            statoInternazionali.Add(93, "Viet Nam");
        }

        /// <summary>
        /// Fills the prefix table using the same keys as the name table. Prefixes are not unique:
        /// keys 16, 69 and 89 all map to "+1", and keys 46 and 72 both map to "+7". A prefix
        /// therefore cannot be turned back into a single country, and lookups only go from key to
        /// prefix.
        /// </summary>
        private void international_code_Riempi()
        {
            codiciInternazionali.Add(0, "+");
            codiciInternazionali.Add(1, "+93");
            codiciInternazionali.Add(2, "+355");
            codiciInternazionali.Add(3, "+376");
            codiciInternazionali.Add(4, "+54");
            codiciInternazionali.Add(5, "+374");
            codiciInternazionali.Add(6, "+61");
            codiciInternazionali.Add(7, "+43");
            codiciInternazionali.Add(8, "+973");
            codiciInternazionali.Add(9, "+375");
            codiciInternazionali.Add(10, "+32");
            codiciInternazionali.Add(11, "+591");
            codiciInternazionali.Add(12, "+387");
            codiciInternazionali.Add(13, "+55");
            codiciInternazionali.Add(14, "+673");
            codiciInternazionali.Add(15, "+359");
            codiciInternazionali.Add(16, "+1");
            codiciInternazionali.Add(17, "+56");
            codiciInternazionali.Add(18, "+86");
            codiciInternazionali.Add(19, "+57");
            codiciInternazionali.Add(20, "+506");
            codiciInternazionali.Add(21, "+385");
            codiciInternazionali.Add(22, "+53");
            codiciInternazionali.Add(23, "+357");
            codiciInternazionali.Add(24, "+420");
            codiciInternazionali.Add(25, "+45");
            codiciInternazionali.Add(26, "+593");
            codiciInternazionali.Add(27, "+20");
            codiciInternazionali.Add(28, "+372");
            codiciInternazionali.Add(29, "+358");
            codiciInternazionali.Add(30, "+33");
            codiciInternazionali.Add(31, "+995");
            codiciInternazionali.Add(32, "+49");
            codiciInternazionali.Add(33, "+350");
            codiciInternazionali.Add(34, "+30");
            codiciInternazionali.Add(35, "+299");
            codiciInternazionali.Add(36, "+852");
            codiciInternazionali.Add(37, "+36");
            codiciInternazionali.Add(38, "+354");
            codiciInternazionali.Add(39, "+91");
            codiciInternazionali.Add(40, "+62");
            codiciInternazionali.Add(41, "+98");
            codiciInternazionali.Add(42, "+353");
            codiciInternazionali.Add(43, "+972");
            codiciInternazionali.Add(44, "+39");
            codiciInternazionali.Add(45, "+81");
            codiciInternazionali.Add(46, "+7");
            codiciInternazionali.Add(47, "+82");
            codiciInternazionali.Add(48, "+371");
            codiciInternazionali.Add(49, "+423");
            codiciInternazionali.Add(50, "+370");
            codiciInternazionali.Add(51, "+352");
            codiciInternazionali.Add(52, "+853");
            codiciInternazionali.Add(53, "+960");
            codiciInternazionali.Add(54, "+356");
            codiciInternazionali.Add(55, "+52");
            codiciInternazionali.Add(56, "+373");
            codiciInternazionali.Add(57, "+377");
            codiciInternazionali.Add(58, "+382");
            codiciInternazionali.Add(59, "+31");
            codiciInternazionali.Add(60, "+64");
            codiciInternazionali.Add(61, "+47");
            codiciInternazionali.Add(62, "+92");
            codiciInternazionali.Add(63, "+507");
            codiciInternazionali.Add(64, "+595");
            codiciInternazionali.Add(65, "+51");
            codiciInternazionali.Add(66, "+63");
            codiciInternazionali.Add(67, "+48");
            codiciInternazionali.Add(68, "+351");
            codiciInternazionali.Add(69, "+1");
            codiciInternazionali.Add(70, "+974");
            codiciInternazionali.Add(71, "+40");
            codiciInternazionali.Add(72, "+7");
            codiciInternazionali.Add(73, "+378");
            codiciInternazionali.Add(74, "+966");
            codiciInternazionali.Add(75, "+381");
            codiciInternazionali.Add(76, "+65");
            codiciInternazionali.Add(77, "+421");
            codiciInternazionali.Add(78, "+386");
            codiciInternazionali.Add(79, "+34");
            codiciInternazionali.Add(80, "+46");
            codiciInternazionali.Add(81, "+41");
            codiciInternazionali.Add(82, "+886");
            codiciInternazionali.Add(83, "+66");
            codiciInternazionali.Add(84, "+216");
            codiciInternazionali.Add(85, "+90");
            codiciInternazionali.Add(86, "+380");
            codiciInternazionali.Add(87, "+971");
            codiciInternazionali.Add(88, "+44");
            codiciInternazionali.Add(89, "+1");
            codiciInternazionali.Add(90, "+598");
            codiciInternazionali.Add(91, "+998");
            codiciInternazionali.Add(92, "+58");
            codiciInternazionali.Add(93, "+84");
        }

        /// <summary>
        /// Appends each country name to the combo box in key order, so item position i lines up
        /// with key i. This holds only if the combo box starts empty and the keys run without gaps
        /// from 0. An item already present would shift every position, and the selection handler
        /// would then read the prefix of the wrong country.
        /// </summary>
        private void PopolaComboBoxNazioneNumero()
        {
            string nazione = "";
            // Count serves as the upper bound on the keys, so with keys 0 to 93 the loop makes 94
            // lookups.
            for (int i = 0; i < statoInternazionali.Count; i++)
            {
                try
                {
                    // nazione is overwritten by the lookup on every pass. An exception from either
                    // call is caught, and the loop goes on with the next key.
                    statoInternazionali.TryGetValue(i, out nazione);
                    ComboBoxPaeseRubrica.Items.Add(nazione);
                }
                catch (Exception e)
                { 
                }
            }
        }

        /// <summary>
        /// Runs on each selection change and copies the selected country's prefix into
        /// txtCodiceInternazionaleRubrica. When a prefix is found, txtNumeroAggiungereRubrica is
        /// restarted from it.
        /// </summary>
        private void ComboBoxPaeseRubrica_SelectedIndexChanged(object sender, EventArgs e)
        {
            string codice = "";
            try
            {
                // The combo box position is used directly as the key, which relies on the ordering
                // set up by PopolaComboBoxNazioneNumero. SelectedIndex is -1 when nothing is
                // selected, and no entry uses that key.
                codiciInternazionali.TryGetValue(ComboBoxPaeseRubrica.SelectedIndex, out codice);
            }
            catch (Exception e1)
            { 
            }
            // When the lookup yields null, the prefix box shows a bare "+". The number box is then
            // left to the check below.
            if (codice == null)
            {
                txtCodiceInternazionaleRubrica.Text = "+";
            }
            else
            {
                txtCodiceInternazionaleRubrica.Text = codice;
                // The number box is replaced, not prefixed: selecting Italy (key 44) sets both
                // boxes to "+39" and discards any digits already typed.
                txtNumeroAggiungereRubrica.Text = txtCodiceInternazionaleRubrica.Text;
            }

            // Keeps the number in international form. In the null case a number such as "3331234"
            // is replaced with "+", while one already starting with "+" is kept as typed.
            if (!txtNumeroAggiungereRubrica.Text.StartsWith("+"))
            {
                txtNumeroAggiungereRubrica.Text = txtCodiceInternazionaleRubrica.Text;
            }
        }
        #endregion
    }
}
