namespace Easy_AlriVan
{
    using System.Windows.Forms;
    using System.Drawing;


	public partial class procedura_guidata : Form
    {
	    private void InitializeComponentPart17()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
			// 
			// ComboBoxFast13
			// 
			this.ComboBoxFast13.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast13.Items"),
            resources.GetString("ComboBoxFast13.Items1"),
            resources.GetString("ComboBoxFast13.Items2"),
            resources.GetString("ComboBoxFast13.Items3"),
            resources.GetString("ComboBoxFast13.Items4"),
            resources.GetString("ComboBoxFast13.Items5"),
            resources.GetString("ComboBoxFast13.Items6"),
            resources.GetString("ComboBoxFast13.Items7"),
            resources.GetString("ComboBoxFast13.Items8"),
            resources.GetString("ComboBoxFast13.Items9"),
            resources.GetString("ComboBoxFast13.Items10"),
            resources.GetString("ComboBoxFast13.Items11"),
            resources.GetString("ComboBoxFast13.Items12"),
            resources.GetString("ComboBoxFast13.Items13"),
            resources.GetString("ComboBoxFast13.Items14"),
            resources.GetString("ComboBoxFast13.Items15"),
            resources.GetString("ComboBoxFast13.Items16"),
            resources.GetString("ComboBoxFast13.Items17"),
            resources.GetString("ComboBoxFast13.Items18"),
            resources.GetString("ComboBoxFast13.Items19"),
            resources.GetString("ComboBoxFast13.Items20"),
            resources.GetString("ComboBoxFast13.Items21"),
            resources.GetString("ComboBoxFast13.Items22"),
            resources.GetString("ComboBoxFast13.Items23"),
            resources.GetString("ComboBoxFast13.Items24"),
            resources.GetString("ComboBoxFast13.Items25"),
            resources.GetString("ComboBoxFast13.Items26"),
            resources.GetString("ComboBoxFast13.Items27"),
            resources.GetString("ComboBoxFast13.Items28"),
            resources.GetString("ComboBoxFast13.Items29"),
            resources.GetString("ComboBoxFast13.Items30"),
            resources.GetString("ComboBoxFast13.Items31"),
            resources.GetString("ComboBoxFast13.Items32"),
            resources.GetString("ComboBoxFast13.Items33"),
            resources.GetString("ComboBoxFast13.Items34"),
            resources.GetString("ComboBoxFast13.Items35"),
            resources.GetString("ComboBoxFast13.Items36"),
            resources.GetString("ComboBoxFast13.Items37"),
            resources.GetString("ComboBoxFast13.Items38")});
			this.ComboBoxFast13.Name = "ComboBoxFast13";
			// 
			// ComboBoxFast8
			// 
			this.ComboBoxFast8.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast8, "ComboBoxFast8");
			this.ComboBoxFast8.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast8.FormattingEnabled = true;
			this.ComboBoxFast8.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast8.Items"),
            resources.GetString("ComboBoxFast8.Items1"),
            resources.GetString("ComboBoxFast8.Items2"),
            resources.GetString("ComboBoxFast8.Items3"),
            resources.GetString("ComboBoxFast8.Items4"),
            resources.GetString("ComboBoxFast8.Items5"),
            resources.GetString("ComboBoxFast8.Items6"),
            resources.GetString("ComboBoxFast8.Items7"),
            resources.GetString("ComboBoxFast8.Items8"),
            resources.GetString("ComboBoxFast8.Items9"),
            resources.GetString("ComboBoxFast8.Items10"),
            resources.GetString("ComboBoxFast8.Items11"),
            resources.GetString("ComboBoxFast8.Items12"),
            resources.GetString("ComboBoxFast8.Items13"),
            resources.GetString("ComboBoxFast8.Items14"),
            resources.GetString("ComboBoxFast8.Items15"),
            resources.GetString("ComboBoxFast8.Items16"),
            resources.GetString("ComboBoxFast8.Items17"),
            resources.GetString("ComboBoxFast8.Items18"),
            resources.GetString("ComboBoxFast8.Items19"),
            resources.GetString("ComboBoxFast8.Items20"),
            resources.GetString("ComboBoxFast8.Items21"),
            resources.GetString("ComboBoxFast8.Items22"),
            resources.GetString("ComboBoxFast8.Items23"),
            resources.GetString("ComboBoxFast8.Items24"),
            resources.GetString("ComboBoxFast8.Items25"),
            resources.GetString("ComboBoxFast8.Items26"),
            resources.GetString("ComboBoxFast8.Items27"),
            resources.GetString("ComboBoxFast8.Items28"),
            resources.GetString("ComboBoxFast8.Items29"),
            resources.GetString("ComboBoxFast8.Items30"),
            resources.GetString("ComboBoxFast8.Items31"),
            resources.GetString("ComboBoxFast8.Items32"),
            resources.GetString("ComboBoxFast8.Items33"),
            resources.GetString("ComboBoxFast8.Items34"),
            resources.GetString("ComboBoxFast8.Items35"),
            resources.GetString("ComboBoxFast8.Items36"),
            resources.GetString("ComboBoxFast8.Items37"),
            resources.GetString("ComboBoxFast8.Items38")});
			this.ComboBoxFast8.Name = "ComboBoxFast8";
			// 
			// ComboBoxFast11
			// 
			this.ComboBoxFast11.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast11, "ComboBoxFast11");
			this.ComboBoxFast11.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast11.FormattingEnabled = true;
			this.ComboBoxFast11.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast11.Items"),
            resources.GetString("ComboBoxFast11.Items1"),
            resources.GetString("ComboBoxFast11.Items2"),
            resources.GetString("ComboBoxFast11.Items3"),
            resources.GetString("ComboBoxFast11.Items4"),
            resources.GetString("ComboBoxFast11.Items5"),
            resources.GetString("ComboBoxFast11.Items6"),
            resources.GetString("ComboBoxFast11.Items7"),
            resources.GetString("ComboBoxFast11.Items8"),
            resources.GetString("ComboBoxFast11.Items9"),
            resources.GetString("ComboBoxFast11.Items10"),
            resources.GetString("ComboBoxFast11.Items11"),
            resources.GetString("ComboBoxFast11.Items12"),
            resources.GetString("ComboBoxFast11.Items13"),
            resources.GetString("ComboBoxFast11.Items14"),
            resources.GetString("ComboBoxFast11.Items15"),
            resources.GetString("ComboBoxFast11.Items16"),
            resources.GetString("ComboBoxFast11.Items17"),
            resources.GetString("ComboBoxFast11.Items18"),
            resources.GetString("ComboBoxFast11.Items19"),
            resources.GetString("ComboBoxFast11.Items20"),
            resources.GetString("ComboBoxFast11.Items21"),
            resources.GetString("ComboBoxFast11.Items22"),
            resources.GetString("ComboBoxFast11.Items23"),
            resources.GetString("ComboBoxFast11.Items24"),
            resources.GetString("ComboBoxFast11.Items25"),
            resources.GetString("ComboBoxFast11.Items26"),
            resources.GetString("ComboBoxFast11.Items27"),
            resources.GetString("ComboBoxFast11.Items28"),
            resources.GetString("ComboBoxFast11.Items29"),
            resources.GetString("ComboBoxFast11.Items30"),
            resources.GetString("ComboBoxFast11.Items31"),
            resources.GetString("ComboBoxFast11.Items32"),
            resources.GetString("ComboBoxFast11.Items33"),
            resources.GetString("ComboBoxFast11.Items34"),
            resources.GetString("ComboBoxFast11.Items35"),
            resources.GetString("ComboBoxFast11.Items36"),
            resources.GetString("ComboBoxFast11.Items37"),
            resources.GetString("ComboBoxFast11.Items38")});
			this.ComboBoxFast11.Name = "ComboBoxFast11";
			// 
			// ComboBoxFast10
			// 
			this.ComboBoxFast10.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast10, "ComboBoxFast10");
			this.ComboBoxFast10.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast10.FormattingEnabled = true;
			this.ComboBoxFast10.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast10.Items"),
            resources.GetString("ComboBoxFast10.Items1"),
            resources.GetString("ComboBoxFast10.Items2"),
            resources.GetString("ComboBoxFast10.Items3"),
            resources.GetString("ComboBoxFast10.Items4"),
            resources.GetString("ComboBoxFast10.Items5"),
            resources.GetString("ComboBoxFast10.Items6"),
            resources.GetString("ComboBoxFast10.Items7"),
            resources.GetString("ComboBoxFast10.Items8"),
            resources.GetString("ComboBoxFast10.Items9"),
            resources.GetString("ComboBoxFast10.Items10"),
            resources.GetString("ComboBoxFast10.Items11"),
            resources.GetString("ComboBoxFast10.Items12"),
            resources.GetString("ComboBoxFast10.Items13"),
            resources.GetString("ComboBoxFast10.Items14"),
            resources.GetString("ComboBoxFast10.Items15"),
            resources.GetString("ComboBoxFast10.Items16"),
            resources.GetString("ComboBoxFast10.Items17"),
            resources.GetString("ComboBoxFast10.Items18"),
            resources.GetString("ComboBoxFast10.Items19"),
            resources.GetString("ComboBoxFast10.Items20"),
            resources.GetString("ComboBoxFast10.Items21"),
            resources.GetString("ComboBoxFast10.Items22"),
            resources.GetString("ComboBoxFast10.Items23"),
            resources.GetString("ComboBoxFast10.Items24"),
            resources.GetString("ComboBoxFast10.Items25"),
            resources.GetString("ComboBoxFast10.Items26"),
            resources.GetString("ComboBoxFast10.Items27"),
            resources.GetString("ComboBoxFast10.Items28"),
            resources.GetString("ComboBoxFast10.Items29"),
            resources.GetString("ComboBoxFast10.Items30"),
            resources.GetString("ComboBoxFast10.Items31"),
            resources.GetString("ComboBoxFast10.Items32"),
            resources.GetString("ComboBoxFast10.Items33"),
            resources.GetString("ComboBoxFast10.Items34"),
            resources.GetString("ComboBoxFast10.Items35"),
            resources.GetString("ComboBoxFast10.Items36"),
            resources.GetString("ComboBoxFast10.Items37"),
            resources.GetString("ComboBoxFast10.Items38")});
			this.ComboBoxFast10.Name = "ComboBoxFast10";
			// 
			// ComboBoxFast9
			// 
			this.ComboBoxFast9.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast9, "ComboBoxFast9");
			this.ComboBoxFast9.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast9.FormattingEnabled = true;
			this.ComboBoxFast9.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast9.Items"),
            resources.GetString("ComboBoxFast9.Items1"),
            resources.GetString("ComboBoxFast9.Items2"),
            resources.GetString("ComboBoxFast9.Items3"),
            resources.GetString("ComboBoxFast9.Items4"),
            resources.GetString("ComboBoxFast9.Items5"),
            resources.GetString("ComboBoxFast9.Items6"),
            resources.GetString("ComboBoxFast9.Items7"),
            resources.GetString("ComboBoxFast9.Items8"),
            resources.GetString("ComboBoxFast9.Items9"),
            resources.GetString("ComboBoxFast9.Items10"),
            resources.GetString("ComboBoxFast9.Items11"),
            resources.GetString("ComboBoxFast9.Items12"),
            resources.GetString("ComboBoxFast9.Items13"),
            resources.GetString("ComboBoxFast9.Items14"),
            resources.GetString("ComboBoxFast9.Items15"),
            resources.GetString("ComboBoxFast9.Items16"),
            resources.GetString("ComboBoxFast9.Items17"),
            resources.GetString("ComboBoxFast9.Items18"),
            resources.GetString("ComboBoxFast9.Items19"),
            resources.GetString("ComboBoxFast9.Items20"),
            resources.GetString("ComboBoxFast9.Items21"),
            resources.GetString("ComboBoxFast9.Items22"),
            resources.GetString("ComboBoxFast9.Items23"),
            resources.GetString("ComboBoxFast9.Items24"),
            resources.GetString("ComboBoxFast9.Items25"),
            resources.GetString("ComboBoxFast9.Items26"),
            resources.GetString("ComboBoxFast9.Items27"),
            resources.GetString("ComboBoxFast9.Items28"),
            resources.GetString("ComboBoxFast9.Items29"),
            resources.GetString("ComboBoxFast9.Items30"),
            resources.GetString("ComboBoxFast9.Items31"),
            resources.GetString("ComboBoxFast9.Items32"),
            resources.GetString("ComboBoxFast9.Items33"),
            resources.GetString("ComboBoxFast9.Items34"),
            resources.GetString("ComboBoxFast9.Items35"),
            resources.GetString("ComboBoxFast9.Items36"),
            resources.GetString("ComboBoxFast9.Items37"),
            resources.GetString("ComboBoxFast9.Items38")});
			this.ComboBoxFast9.Name = "ComboBoxFast9";
			// 
			// ComboBoxFast4
			// 
			this.ComboBoxFast4.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast4, "ComboBoxFast4");
			this.ComboBoxFast4.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast4.FormattingEnabled = true;
			this.ComboBoxFast4.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast4.Items"),
            resources.GetString("ComboBoxFast4.Items1"),
            resources.GetString("ComboBoxFast4.Items2"),
            resources.GetString("ComboBoxFast4.Items3"),
            resources.GetString("ComboBoxFast4.Items4"),
            resources.GetString("ComboBoxFast4.Items5"),
            resources.GetString("ComboBoxFast4.Items6"),
            resources.GetString("ComboBoxFast4.Items7"),
            resources.GetString("ComboBoxFast4.Items8"),
            resources.GetString("ComboBoxFast4.Items9"),
            resources.GetString("ComboBoxFast4.Items10"),
            resources.GetString("ComboBoxFast4.Items11"),
            resources.GetString("ComboBoxFast4.Items12"),
            resources.GetString("ComboBoxFast4.Items13"),
            resources.GetString("ComboBoxFast4.Items14"),
            resources.GetString("ComboBoxFast4.Items15"),
            resources.GetString("ComboBoxFast4.Items16"),
            resources.GetString("ComboBoxFast4.Items17"),
            resources.GetString("ComboBoxFast4.Items18"),
            resources.GetString("ComboBoxFast4.Items19"),
            resources.GetString("ComboBoxFast4.Items20"),
            resources.GetString("ComboBoxFast4.Items21"),
            resources.GetString("ComboBoxFast4.Items22"),
            resources.GetString("ComboBoxFast4.Items23"),
            resources.GetString("ComboBoxFast4.Items24"),
            resources.GetString("ComboBoxFast4.Items25"),
            resources.GetString("ComboBoxFast4.Items26"),
            resources.GetString("ComboBoxFast4.Items27"),
            resources.GetString("ComboBoxFast4.Items28"),
            resources.GetString("ComboBoxFast4.Items29"),
            resources.GetString("ComboBoxFast4.Items30"),
            resources.GetString("ComboBoxFast4.Items31"),
            resources.GetString("ComboBoxFast4.Items32"),
            resources.GetString("ComboBoxFast4.Items33"),
            resources.GetString("ComboBoxFast4.Items34"),
            resources.GetString("ComboBoxFast4.Items35"),
            resources.GetString("ComboBoxFast4.Items36"),
            resources.GetString("ComboBoxFast4.Items37"),
            resources.GetString("ComboBoxFast4.Items38")});
			this.ComboBoxFast4.Name = "ComboBoxFast4";
			// 
			// ComboBoxFast7
			// 
			this.ComboBoxFast7.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast7, "ComboBoxFast7");
			this.ComboBoxFast7.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast7.FormattingEnabled = true;
			this.ComboBoxFast7.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast7.Items"),
            resources.GetString("ComboBoxFast7.Items1"),
            resources.GetString("ComboBoxFast7.Items2"),
            resources.GetString("ComboBoxFast7.Items3"),
            resources.GetString("ComboBoxFast7.Items4"),
            resources.GetString("ComboBoxFast7.Items5"),
            resources.GetString("ComboBoxFast7.Items6"),
            resources.GetString("ComboBoxFast7.Items7"),
            resources.GetString("ComboBoxFast7.Items8"),
            resources.GetString("ComboBoxFast7.Items9"),
            resources.GetString("ComboBoxFast7.Items10"),
            resources.GetString("ComboBoxFast7.Items11"),
            resources.GetString("ComboBoxFast7.Items12"),
            resources.GetString("ComboBoxFast7.Items13"),
            resources.GetString("ComboBoxFast7.Items14"),
            resources.GetString("ComboBoxFast7.Items15"),
            resources.GetString("ComboBoxFast7.Items16"),
            resources.GetString("ComboBoxFast7.Items17"),
            resources.GetString("ComboBoxFast7.Items18"),
            resources.GetString("ComboBoxFast7.Items19"),
            resources.GetString("ComboBoxFast7.Items20"),
            resources.GetString("ComboBoxFast7.Items21"),
            resources.GetString("ComboBoxFast7.Items22"),
            resources.GetString("ComboBoxFast7.Items23"),
            resources.GetString("ComboBoxFast7.Items24"),
            resources.GetString("ComboBoxFast7.Items25"),
            resources.GetString("ComboBoxFast7.Items26"),
            resources.GetString("ComboBoxFast7.Items27"),
            resources.GetString("ComboBoxFast7.Items28"),
            resources.GetString("ComboBoxFast7.Items29"),
            resources.GetString("ComboBoxFast7.Items30"),
            resources.GetString("ComboBoxFast7.Items31"),
            resources.GetString("ComboBoxFast7.Items32"),
            resources.GetString("ComboBoxFast7.Items33"),
            resources.GetString("ComboBoxFast7.Items34"),
            resources.GetString("ComboBoxFast7.Items35"),
            resources.GetString("ComboBoxFast7.Items36"),
            resources.GetString("ComboBoxFast7.Items37"),
            resources.GetString("ComboBoxFast7.Items38")});
			this.ComboBoxFast7.Name = "ComboBoxFast7";
			// 
			// ComboBoxFast6
			// 
			this.ComboBoxFast6.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast6, "ComboBoxFast6");
			this.ComboBoxFast6.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast6.FormattingEnabled = true;
			this.ComboBoxFast6.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast6.Items"),
            resources.GetString("ComboBoxFast6.Items1"),
            resources.GetString("ComboBoxFast6.Items2"),
            resources.GetString("ComboBoxFast6.Items3"),
            resources.GetString("ComboBoxFast6.Items4"),
            resources.GetString("ComboBoxFast6.Items5"),
            resources.GetString("ComboBoxFast6.Items6"),
            resources.GetString("ComboBoxFast6.Items7"),
            resources.GetString("ComboBoxFast6.Items8"),
            resources.GetString("ComboBoxFast6.Items9"),
            resources.GetString("ComboBoxFast6.Items10"),
            resources.GetString("ComboBoxFast6.Items11"),
            resources.GetString("ComboBoxFast6.Items12"),
            resources.GetString("ComboBoxFast6.Items13"),
            resources.GetString("ComboBoxFast6.Items14"),
            resources.GetString("ComboBoxFast6.Items15"),
            resources.GetString("ComboBoxFast6.Items16"),
            resources.GetString("ComboBoxFast6.Items17"),
            resources.GetString("ComboBoxFast6.Items18"),
            resources.GetString("ComboBoxFast6.Items19"),
            resources.GetString("ComboBoxFast6.Items20"),
            resources.GetString("ComboBoxFast6.Items21"),
            resources.GetString("ComboBoxFast6.Items22"),
            resources.GetString("ComboBoxFast6.Items23"),
            resources.GetString("ComboBoxFast6.Items24"),
            resources.GetString("ComboBoxFast6.Items25"),
            resources.GetString("ComboBoxFast6.Items26"),
            resources.GetString("ComboBoxFast6.Items27"),
            resources.GetString("ComboBoxFast6.Items28"),
            resources.GetString("ComboBoxFast6.Items29"),
            resources.GetString("ComboBoxFast6.Items30"),
            resources.GetString("ComboBoxFast6.Items31"),
            resources.GetString("ComboBoxFast6.Items32"),
            resources.GetString("ComboBoxFast6.Items33"),
            resources.GetString("ComboBoxFast6.Items34"),
            resources.GetString("ComboBoxFast6.Items35"),
            resources.GetString("ComboBoxFast6.Items36"),
            resources.GetString("ComboBoxFast6.Items37"),
            resources.GetString("ComboBoxFast6.Items38")});
			this.ComboBoxFast6.Name = "ComboBoxFast6";
			// 
			// ComboBoxFast5
			// 
			this.ComboBoxFast5.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast5, "ComboBoxFast5");
			this.ComboBoxFast5.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast5.FormattingEnabled = true;
			this.ComboBoxFast5.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast5.Items"),
            resources.GetString("ComboBoxFast5.Items1"),
            resources.GetString("ComboBoxFast5.Items2"),
            resources.GetString("ComboBoxFast5.Items3"),
            resources.GetString("ComboBoxFast5.Items4"),
            resources.GetString("ComboBoxFast5.Items5"),
            resources.GetString("ComboBoxFast5.Items6"),
            resources.GetString("ComboBoxFast5.Items7"),
            resources.GetString("ComboBoxFast5.Items8"),
            resources.GetString("ComboBoxFast5.Items9"),
            resources.GetString("ComboBoxFast5.Items10"),
            resources.GetString("ComboBoxFast5.Items11"),
            resources.GetString("ComboBoxFast5.Items12"),
            resources.GetString("ComboBoxFast5.Items13"),
            resources.GetString("ComboBoxFast5.Items14"),
            resources.GetString("ComboBoxFast5.Items15"),
            resources.GetString("ComboBoxFast5.Items16"),
            resources.GetString("ComboBoxFast5.Items17"),
            resources.GetString("ComboBoxFast5.Items18"),
            resources.GetString("ComboBoxFast5.Items19"),
            resources.GetString("ComboBoxFast5.Items20"),
            resources.GetString("ComboBoxFast5.Items21"),
            resources.GetString("ComboBoxFast5.Items22"),
            resources.GetString("ComboBoxFast5.Items23"),
            resources.GetString("ComboBoxFast5.Items24"),
            resources.GetString("ComboBoxFast5.Items25"),
            resources.GetString("ComboBoxFast5.Items26"),
            resources.GetString("ComboBoxFast5.Items27"),
            resources.GetString("ComboBoxFast5.Items28"),
            resources.GetString("ComboBoxFast5.Items29"),
            resources.GetString("ComboBoxFast5.Items30"),
            resources.GetString("ComboBoxFast5.Items31"),
            resources.GetString("ComboBoxFast5.Items32"),
            resources.GetString("ComboBoxFast5.Items33"),
            resources.GetString("ComboBoxFast5.Items34"),
            resources.GetString("ComboBoxFast5.Items35"),
            resources.GetString("ComboBoxFast5.Items36"),
            resources.GetString("ComboBoxFast5.Items37"),
            resources.GetString("ComboBoxFast5.Items38")});
			this.ComboBoxFast5.Name = "ComboBoxFast5";
			// 
			// label743
			// 
			resources.ApplyResources(this.label743, "label743");
			this.label743.ForeColor = System.Drawing.Color.White;
			this.label743.Name = "label743";
			// 
			// ComboBoxFast0
			// 
			this.ComboBoxFast0.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast0, "ComboBoxFast0");
			this.ComboBoxFast0.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast0.FormattingEnabled = true;
			this.ComboBoxFast0.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast0.Items"),
            resources.GetString("ComboBoxFast0.Items1"),
            resources.GetString("ComboBoxFast0.Items2"),
            resources.GetString("ComboBoxFast0.Items3"),
            resources.GetString("ComboBoxFast0.Items4"),
            resources.GetString("ComboBoxFast0.Items5"),
            resources.GetString("ComboBoxFast0.Items6"),
            resources.GetString("ComboBoxFast0.Items7"),
            resources.GetString("ComboBoxFast0.Items8"),
            resources.GetString("ComboBoxFast0.Items9"),
            resources.GetString("ComboBoxFast0.Items10"),
            resources.GetString("ComboBoxFast0.Items11"),
            resources.GetString("ComboBoxFast0.Items12"),
            resources.GetString("ComboBoxFast0.Items13"),
            resources.GetString("ComboBoxFast0.Items14"),
            resources.GetString("ComboBoxFast0.Items15"),
            resources.GetString("ComboBoxFast0.Items16"),
            resources.GetString("ComboBoxFast0.Items17"),
            resources.GetString("ComboBoxFast0.Items18"),
            resources.GetString("ComboBoxFast0.Items19"),
            resources.GetString("ComboBoxFast0.Items20"),
            resources.GetString("ComboBoxFast0.Items21"),
            resources.GetString("ComboBoxFast0.Items22"),
            resources.GetString("ComboBoxFast0.Items23"),
            resources.GetString("ComboBoxFast0.Items24"),
            resources.GetString("ComboBoxFast0.Items25"),
            resources.GetString("ComboBoxFast0.Items26"),
            resources.GetString("ComboBoxFast0.Items27"),
            resources.GetString("ComboBoxFast0.Items28"),
            resources.GetString("ComboBoxFast0.Items29"),
            resources.GetString("ComboBoxFast0.Items30"),
            resources.GetString("ComboBoxFast0.Items31"),
            resources.GetString("ComboBoxFast0.Items32"),
            resources.GetString("ComboBoxFast0.Items33"),
            resources.GetString("ComboBoxFast0.Items34"),
            resources.GetString("ComboBoxFast0.Items35"),
            resources.GetString("ComboBoxFast0.Items36"),
            resources.GetString("ComboBoxFast0.Items37"),
            resources.GetString("ComboBoxFast0.Items38")});
			this.ComboBoxFast0.Name = "ComboBoxFast0";
			// 
			// ComboBoxFast3
			// 
			this.ComboBoxFast3.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast3, "ComboBoxFast3");
			this.ComboBoxFast3.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast3.FormattingEnabled = true;
			this.ComboBoxFast3.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast3.Items"),
            resources.GetString("ComboBoxFast3.Items1"),
            resources.GetString("ComboBoxFast3.Items2"),
            resources.GetString("ComboBoxFast3.Items3"),
            resources.GetString("ComboBoxFast3.Items4"),
            resources.GetString("ComboBoxFast3.Items5"),
            resources.GetString("ComboBoxFast3.Items6"),
            resources.GetString("ComboBoxFast3.Items7"),
            resources.GetString("ComboBoxFast3.Items8"),
            resources.GetString("ComboBoxFast3.Items9"),
            resources.GetString("ComboBoxFast3.Items10"),
            resources.GetString("ComboBoxFast3.Items11"),
            resources.GetString("ComboBoxFast3.Items12"),
            resources.GetString("ComboBoxFast3.Items13"),
            resources.GetString("ComboBoxFast3.Items14"),
            resources.GetString("ComboBoxFast3.Items15"),
            resources.GetString("ComboBoxFast3.Items16"),
            resources.GetString("ComboBoxFast3.Items17"),
            resources.GetString("ComboBoxFast3.Items18"),
            resources.GetString("ComboBoxFast3.Items19"),
            resources.GetString("ComboBoxFast3.Items20"),
            resources.GetString("ComboBoxFast3.Items21"),
            resources.GetString("ComboBoxFast3.Items22"),
            resources.GetString("ComboBoxFast3.Items23"),
            resources.GetString("ComboBoxFast3.Items24"),
            resources.GetString("ComboBoxFast3.Items25"),
            resources.GetString("ComboBoxFast3.Items26"),
            resources.GetString("ComboBoxFast3.Items27"),
            resources.GetString("ComboBoxFast3.Items28"),
            resources.GetString("ComboBoxFast3.Items29"),
            resources.GetString("ComboBoxFast3.Items30"),
            resources.GetString("ComboBoxFast3.Items31"),
            resources.GetString("ComboBoxFast3.Items32"),
            resources.GetString("ComboBoxFast3.Items33"),
            resources.GetString("ComboBoxFast3.Items34"),
            resources.GetString("ComboBoxFast3.Items35"),
            resources.GetString("ComboBoxFast3.Items36"),
            resources.GetString("ComboBoxFast3.Items37"),
            resources.GetString("ComboBoxFast3.Items38")});
			this.ComboBoxFast3.Name = "ComboBoxFast3";
			// 
			// ComboBoxFast2
			// 
			this.ComboBoxFast2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast2, "ComboBoxFast2");
			this.ComboBoxFast2.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast2.FormattingEnabled = true;
			this.ComboBoxFast2.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast2.Items"),
            resources.GetString("ComboBoxFast2.Items1"),
            resources.GetString("ComboBoxFast2.Items2"),
            resources.GetString("ComboBoxFast2.Items3"),
            resources.GetString("ComboBoxFast2.Items4"),
            resources.GetString("ComboBoxFast2.Items5"),
            resources.GetString("ComboBoxFast2.Items6"),
            resources.GetString("ComboBoxFast2.Items7"),
            resources.GetString("ComboBoxFast2.Items8"),
            resources.GetString("ComboBoxFast2.Items9"),
            resources.GetString("ComboBoxFast2.Items10"),
            resources.GetString("ComboBoxFast2.Items11"),
            resources.GetString("ComboBoxFast2.Items12"),
            resources.GetString("ComboBoxFast2.Items13"),
            resources.GetString("ComboBoxFast2.Items14"),
            resources.GetString("ComboBoxFast2.Items15"),
            resources.GetString("ComboBoxFast2.Items16"),
            resources.GetString("ComboBoxFast2.Items17"),
            resources.GetString("ComboBoxFast2.Items18"),
            resources.GetString("ComboBoxFast2.Items19"),
            resources.GetString("ComboBoxFast2.Items20"),
            resources.GetString("ComboBoxFast2.Items21"),
            resources.GetString("ComboBoxFast2.Items22"),
            resources.GetString("ComboBoxFast2.Items23"),
            resources.GetString("ComboBoxFast2.Items24"),
            resources.GetString("ComboBoxFast2.Items25"),
            resources.GetString("ComboBoxFast2.Items26"),
            resources.GetString("ComboBoxFast2.Items27"),
            resources.GetString("ComboBoxFast2.Items28"),
            resources.GetString("ComboBoxFast2.Items29"),
            resources.GetString("ComboBoxFast2.Items30"),
            resources.GetString("ComboBoxFast2.Items31"),
            resources.GetString("ComboBoxFast2.Items32"),
            resources.GetString("ComboBoxFast2.Items33"),
            resources.GetString("ComboBoxFast2.Items34"),
            resources.GetString("ComboBoxFast2.Items35"),
            resources.GetString("ComboBoxFast2.Items36"),
            resources.GetString("ComboBoxFast2.Items37"),
            resources.GetString("ComboBoxFast2.Items38")});
			this.ComboBoxFast2.Name = "ComboBoxFast2";
			// 
			// ComboBoxFast1
			// 
			this.ComboBoxFast1.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast1, "ComboBoxFast1");
			this.ComboBoxFast1.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast1.FormattingEnabled = true;
			this.ComboBoxFast1.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast1.Items"),
            resources.GetString("ComboBoxFast1.Items1"),
            resources.GetString("ComboBoxFast1.Items2"),
            resources.GetString("ComboBoxFast1.Items3"),
            resources.GetString("ComboBoxFast1.Items4"),
            resources.GetString("ComboBoxFast1.Items5"),
            resources.GetString("ComboBoxFast1.Items6"),
            resources.GetString("ComboBoxFast1.Items7"),
            resources.GetString("ComboBoxFast1.Items8"),
            resources.GetString("ComboBoxFast1.Items9"),
            resources.GetString("ComboBoxFast1.Items10"),
            resources.GetString("ComboBoxFast1.Items11"),
            resources.GetString("ComboBoxFast1.Items12"),
            resources.GetString("ComboBoxFast1.Items13"),
            resources.GetString("ComboBoxFast1.Items14"),
            resources.GetString("ComboBoxFast1.Items15"),
            resources.GetString("ComboBoxFast1.Items16"),
            resources.GetString("ComboBoxFast1.Items17"),
            resources.GetString("ComboBoxFast1.Items18"),
            resources.GetString("ComboBoxFast1.Items19"),
            resources.GetString("ComboBoxFast1.Items20"),
            resources.GetString("ComboBoxFast1.Items21"),
            resources.GetString("ComboBoxFast1.Items22"),
            resources.GetString("ComboBoxFast1.Items23"),
            resources.GetString("ComboBoxFast1.Items24"),
            resources.GetString("ComboBoxFast1.Items25"),
            resources.GetString("ComboBoxFast1.Items26"),
            resources.GetString("ComboBoxFast1.Items27"),
            resources.GetString("ComboBoxFast1.Items28"),
            resources.GetString("ComboBoxFast1.Items29"),
            resources.GetString("ComboBoxFast1.Items30"),
            resources.GetString("ComboBoxFast1.Items31"),
            resources.GetString("ComboBoxFast1.Items32"),
            resources.GetString("ComboBoxFast1.Items33"),
            resources.GetString("ComboBoxFast1.Items34"),
            resources.GetString("ComboBoxFast1.Items35"),
            resources.GetString("ComboBoxFast1.Items36"),
            resources.GetString("ComboBoxFast1.Items37"),
            resources.GetString("ComboBoxFast1.Items38")});
			this.ComboBoxFast1.Name = "ComboBoxFast1";
			// 
			// label665
			// 
			resources.ApplyResources(this.label665, "label665");
			this.label665.ForeColor = System.Drawing.Color.White;
			this.label665.Name = "label665";
			// 
			// tabPage54
			// 
			this.tabPage54.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage54.Controls.Add(this.label954);
			this.tabPage54.Controls.Add(this.comboBoxRingAttivazione);
			this.tabPage54.Controls.Add(this.groupBoxRingAttivazione);
			this.tabPage54.Controls.Add(this.labelRingDurata1);
			this.tabPage54.Controls.Add(this.numericUpDownDurataAck);
			this.tabPage54.Controls.Add(this.labelRingDurata);
			this.tabPage54.Controls.Add(this.label764);
			this.tabPage54.Controls.Add(this.comboBoxAckRing);
			this.tabPage54.Controls.Add(this.label758);
			this.tabPage54.Controls.Add(this.comboBoxEnableRing);
			this.tabPage54.Controls.Add(this.groupBoxRingCommand);
			this.tabPage54.Controls.Add(this.label757);
			resources.ApplyResources(this.tabPage54, "tabPage54");
			this.tabPage54.Name = "tabPage54";
			// 
			// label954
			// 
			resources.ApplyResources(this.label954, "label954");
			this.label954.ForeColor = System.Drawing.Color.White;
			this.label954.Name = "label954";
			// 
			// comboBoxRingAttivazione
			// 
			this.comboBoxRingAttivazione.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxRingAttivazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxRingAttivazione, "comboBoxRingAttivazione");
			this.comboBoxRingAttivazione.ForeColor = System.Drawing.Color.Black;
			this.comboBoxRingAttivazione.FormattingEnabled = true;
			this.comboBoxRingAttivazione.Items.AddRange(new object[] {
            resources.GetString("comboBoxRingAttivazione.Items"),
            resources.GetString("comboBoxRingAttivazione.Items1")});
			this.comboBoxRingAttivazione.Name = "comboBoxRingAttivazione";
			// 
			// groupBoxRingAttivazione
			// 
			this.groupBoxRingAttivazione.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxRingAttivazione.Controls.Add(this.label962);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiDom);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreDom);
			this.groupBoxRingAttivazione.Controls.Add(this.label963);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiSab);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreSab);
			this.groupBoxRingAttivazione.Controls.Add(this.label964);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiVen);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreVen);
			this.groupBoxRingAttivazione.Controls.Add(this.label965);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiGio);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreGio);
			this.groupBoxRingAttivazione.Controls.Add(this.label966);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiMer);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreMer);
			this.groupBoxRingAttivazione.Controls.Add(this.label967);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiMar);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreMar);
			this.groupBoxRingAttivazione.Controls.Add(this.label968);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiLun);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreLun);
			this.groupBoxRingAttivazione.Controls.Add(this.label958);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiDom);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreDom);
			this.groupBoxRingAttivazione.Controls.Add(this.label960);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiSab);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreSab);
			this.groupBoxRingAttivazione.Controls.Add(this.label961);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiVen);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreVen);
			this.groupBoxRingAttivazione.Controls.Add(this.label956);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiGio);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreGio);
			this.groupBoxRingAttivazione.Controls.Add(this.label957);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiMer);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreMer);
			this.groupBoxRingAttivazione.Controls.Add(this.label955);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiMar);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreMar);
			this.groupBoxRingAttivazione.Controls.Add(this.label952);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiLun);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreLun);
			this.groupBoxRingAttivazione.Controls.Add(this.label953);
			this.groupBoxRingAttivazione.Controls.Add(this.label959);
			this.groupBoxRingAttivazione.Controls.Add(this.label950);
			this.groupBoxRingAttivazione.Controls.Add(this.label947);
			this.groupBoxRingAttivazione.Controls.Add(this.label948);
			this.groupBoxRingAttivazione.Controls.Add(this.label949);
			this.groupBoxRingAttivazione.Controls.Add(this.label762);
			this.groupBoxRingAttivazione.Controls.Add(this.label945);
			this.groupBoxRingAttivazione.Controls.Add(this.label946);
			this.groupBoxRingAttivazione.Controls.Add(this.label951);
			this.groupBoxRingAttivazione.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxRingAttivazione, "groupBoxRingAttivazione");
			this.groupBoxRingAttivazione.Name = "groupBoxRingAttivazione";
			this.groupBoxRingAttivazione.TabStop = false;
			// 
			// label962
			// 
			resources.ApplyResources(this.label962, "label962");
			this.label962.ForeColor = System.Drawing.Color.White;
			this.label962.Name = "label962";
			// 
			// numericUpDownRingOffMinutiDom
			// 
			this.numericUpDownRingOffMinutiDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiDom, "numericUpDownRingOffMinutiDom");
			this.numericUpDownRingOffMinutiDom.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiDom.Name = "numericUpDownRingOffMinutiDom";
			// 
			// numericUpDownRingOffOreDom
			// 
			this.numericUpDownRingOffOreDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreDom, "numericUpDownRingOffOreDom");
			this.numericUpDownRingOffOreDom.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreDom.Name = "numericUpDownRingOffOreDom";
			// 
			// label963
			// 
			resources.ApplyResources(this.label963, "label963");
			this.label963.ForeColor = System.Drawing.Color.White;
			this.label963.Name = "label963";
			// 
			// numericUpDownRingOffMinutiSab
			// 
			this.numericUpDownRingOffMinutiSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiSab, "numericUpDownRingOffMinutiSab");
			this.numericUpDownRingOffMinutiSab.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiSab.Name = "numericUpDownRingOffMinutiSab";
			// 
			// numericUpDownRingOffOreSab
			// 
			this.numericUpDownRingOffOreSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreSab, "numericUpDownRingOffOreSab");
			this.numericUpDownRingOffOreSab.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreSab.Name = "numericUpDownRingOffOreSab";
			// 
			// label964
			// 
			resources.ApplyResources(this.label964, "label964");
			this.label964.ForeColor = System.Drawing.Color.White;
			this.label964.Name = "label964";
			// 
			// numericUpDownRingOffMinutiVen
			// 
			this.numericUpDownRingOffMinutiVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiVen, "numericUpDownRingOffMinutiVen");
			this.numericUpDownRingOffMinutiVen.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiVen.Name = "numericUpDownRingOffMinutiVen";
			// 
			// numericUpDownRingOffOreVen
			// 
			this.numericUpDownRingOffOreVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreVen, "numericUpDownRingOffOreVen");
			this.numericUpDownRingOffOreVen.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreVen.Name = "numericUpDownRingOffOreVen";
			// 
			// label965
			// 
			resources.ApplyResources(this.label965, "label965");
			this.label965.ForeColor = System.Drawing.Color.White;
			this.label965.Name = "label965";
			// 
			// numericUpDownRingOffMinutiGio
			// 
			this.numericUpDownRingOffMinutiGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiGio, "numericUpDownRingOffMinutiGio");
			this.numericUpDownRingOffMinutiGio.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiGio.Name = "numericUpDownRingOffMinutiGio";
			// 
			// numericUpDownRingOffOreGio
			// 
			this.numericUpDownRingOffOreGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreGio, "numericUpDownRingOffOreGio");
			this.numericUpDownRingOffOreGio.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreGio.Name = "numericUpDownRingOffOreGio";
			// 
			// label966
			// 
			resources.ApplyResources(this.label966, "label966");
			this.label966.ForeColor = System.Drawing.Color.White;
			this.label966.Name = "label966";
			// 
			// numericUpDownRingOffMinutiMer
			// 
			this.numericUpDownRingOffMinutiMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiMer, "numericUpDownRingOffMinutiMer");
			this.numericUpDownRingOffMinutiMer.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiMer.Name = "numericUpDownRingOffMinutiMer";
			// 
			// numericUpDownRingOffOreMer
			// 
			this.numericUpDownRingOffOreMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreMer, "numericUpDownRingOffOreMer");
			this.numericUpDownRingOffOreMer.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreMer.Name = "numericUpDownRingOffOreMer";
			// 
			// label967
			// 
			resources.ApplyResources(this.label967, "label967");
			this.label967.ForeColor = System.Drawing.Color.White;
			this.label967.Name = "label967";
			// 
			// numericUpDownRingOffMinutiMar
			// 
			this.numericUpDownRingOffMinutiMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiMar, "numericUpDownRingOffMinutiMar");
			this.numericUpDownRingOffMinutiMar.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiMar.Name = "numericUpDownRingOffMinutiMar";
			// 
			// numericUpDownRingOffOreMar
			// 
			this.numericUpDownRingOffOreMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreMar, "numericUpDownRingOffOreMar");
			this.numericUpDownRingOffOreMar.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreMar.Name = "numericUpDownRingOffOreMar";
			// 
			// label968
			// 
			resources.ApplyResources(this.label968, "label968");
			this.label968.ForeColor = System.Drawing.Color.White;
			this.label968.Name = "label968";
			// 
			// numericUpDownRingOffMinutiLun
			// 
			this.numericUpDownRingOffMinutiLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiLun, "numericUpDownRingOffMinutiLun");
			this.numericUpDownRingOffMinutiLun.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiLun.Name = "numericUpDownRingOffMinutiLun";
			// 
			// numericUpDownRingOffOreLun
			// 
			this.numericUpDownRingOffOreLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreLun, "numericUpDownRingOffOreLun");
			this.numericUpDownRingOffOreLun.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreLun.Name = "numericUpDownRingOffOreLun";
			// 
			// label958
			// 
			resources.ApplyResources(this.label958, "label958");
			this.label958.ForeColor = System.Drawing.Color.White;
			this.label958.Name = "label958";
			// 
			// numericUpDownRingOnMinutiDom
			// 
			this.numericUpDownRingOnMinutiDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiDom, "numericUpDownRingOnMinutiDom");
			this.numericUpDownRingOnMinutiDom.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiDom.Name = "numericUpDownRingOnMinutiDom";
			// 
			// numericUpDownRingOnOreDom
			// 
			this.numericUpDownRingOnOreDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreDom, "numericUpDownRingOnOreDom");
			this.numericUpDownRingOnOreDom.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreDom.Name = "numericUpDownRingOnOreDom";
			// 
			// label960
			// 
			resources.ApplyResources(this.label960, "label960");
			this.label960.ForeColor = System.Drawing.Color.White;
			this.label960.Name = "label960";
			// 
			// numericUpDownRingOnMinutiSab
			// 
			this.numericUpDownRingOnMinutiSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiSab, "numericUpDownRingOnMinutiSab");
			this.numericUpDownRingOnMinutiSab.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiSab.Name = "numericUpDownRingOnMinutiSab";
			// 
			// numericUpDownRingOnOreSab
			// 
			this.numericUpDownRingOnOreSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreSab, "numericUpDownRingOnOreSab");
			this.numericUpDownRingOnOreSab.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreSab.Name = "numericUpDownRingOnOreSab";
			// 
			// label961
			// 
			resources.ApplyResources(this.label961, "label961");
			this.label961.ForeColor = System.Drawing.Color.White;
			this.label961.Name = "label961";
			// 
			// numericUpDownRingOnMinutiVen
			// 
			this.numericUpDownRingOnMinutiVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiVen, "numericUpDownRingOnMinutiVen");
			this.numericUpDownRingOnMinutiVen.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiVen.Name = "numericUpDownRingOnMinutiVen";
			// 
			// numericUpDownRingOnOreVen
			// 
			this.numericUpDownRingOnOreVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreVen, "numericUpDownRingOnOreVen");
			this.numericUpDownRingOnOreVen.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreVen.Name = "numericUpDownRingOnOreVen";
			// 
			// label956
			// 
			resources.ApplyResources(this.label956, "label956");
			this.label956.ForeColor = System.Drawing.Color.White;
			this.label956.Name = "label956";
			// 
			// numericUpDownRingOnMinutiGio
			// 
			this.numericUpDownRingOnMinutiGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiGio, "numericUpDownRingOnMinutiGio");
			this.numericUpDownRingOnMinutiGio.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiGio.Name = "numericUpDownRingOnMinutiGio";
			// 
			// numericUpDownRingOnOreGio
			// 
			this.numericUpDownRingOnOreGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreGio, "numericUpDownRingOnOreGio");
			this.numericUpDownRingOnOreGio.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreGio.Name = "numericUpDownRingOnOreGio";
			// 
			// label957
			// 
			resources.ApplyResources(this.label957, "label957");
			this.label957.ForeColor = System.Drawing.Color.White;
			this.label957.Name = "label957";
			// 
			// numericUpDownRingOnMinutiMer
			// 
			this.numericUpDownRingOnMinutiMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiMer, "numericUpDownRingOnMinutiMer");
			this.numericUpDownRingOnMinutiMer.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiMer.Name = "numericUpDownRingOnMinutiMer";
			// 
			// numericUpDownRingOnOreMer
			// 
			this.numericUpDownRingOnOreMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreMer, "numericUpDownRingOnOreMer");
			this.numericUpDownRingOnOreMer.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreMer.Name = "numericUpDownRingOnOreMer";
			// 
			// label955
			// 
			resources.ApplyResources(this.label955, "label955");
			this.label955.ForeColor = System.Drawing.Color.White;
			this.label955.Name = "label955";
			// 
			// numericUpDownRingOnMinutiMar
			// 
			this.numericUpDownRingOnMinutiMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiMar, "numericUpDownRingOnMinutiMar");
			this.numericUpDownRingOnMinutiMar.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiMar.Name = "numericUpDownRingOnMinutiMar";
			// 
			// numericUpDownRingOnOreMar
			// 
			this.numericUpDownRingOnOreMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreMar, "numericUpDownRingOnOreMar");
			this.numericUpDownRingOnOreMar.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreMar.Name = "numericUpDownRingOnOreMar";
			// 
			// label952
			// 
			resources.ApplyResources(this.label952, "label952");
			this.label952.ForeColor = System.Drawing.Color.White;
			this.label952.Name = "label952";
			// 
			// numericUpDownRingOnMinutiLun
			// 
			this.numericUpDownRingOnMinutiLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiLun, "numericUpDownRingOnMinutiLun");
			this.numericUpDownRingOnMinutiLun.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiLun.Name = "numericUpDownRingOnMinutiLun";
			// 
			// numericUpDownRingOnOreLun
			// 
			this.numericUpDownRingOnOreLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreLun, "numericUpDownRingOnOreLun");
			this.numericUpDownRingOnOreLun.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreLun.Name = "numericUpDownRingOnOreLun";
			// 
			// label953
			// 
			resources.ApplyResources(this.label953, "label953");
			this.label953.ForeColor = System.Drawing.Color.White;
			this.label953.Name = "label953";
			// 
			// label959
			// 
			resources.ApplyResources(this.label959, "label959");
			this.label959.ForeColor = System.Drawing.Color.White;
			this.label959.Name = "label959";
			// 
			// label950
			// 
			resources.ApplyResources(this.label950, "label950");
			this.label950.ForeColor = System.Drawing.Color.White;
			this.label950.Name = "label950";
			// 
			// label947
			// 
			resources.ApplyResources(this.label947, "label947");
			this.label947.ForeColor = System.Drawing.Color.White;
			this.label947.Name = "label947";
			// 
			// label948
			// 
			resources.ApplyResources(this.label948, "label948");
			this.label948.ForeColor = System.Drawing.Color.White;
			this.label948.Name = "label948";
			// 
			// label949
			// 
			resources.ApplyResources(this.label949, "label949");
			this.label949.ForeColor = System.Drawing.Color.White;
			this.label949.Name = "label949";
			// 
			// label762
			// 
			resources.ApplyResources(this.label762, "label762");
			this.label762.ForeColor = System.Drawing.Color.White;
			this.label762.Name = "label762";
			// 
			// label945
			// 
			resources.ApplyResources(this.label945, "label945");
			this.label945.ForeColor = System.Drawing.Color.White;
			this.label945.Name = "label945";
			// 
			// label946
			// 
			resources.ApplyResources(this.label946, "label946");
			this.label946.ForeColor = System.Drawing.Color.White;
			this.label946.Name = "label946";
			// 
			// label951
			// 
			resources.ApplyResources(this.label951, "label951");
			this.label951.ForeColor = System.Drawing.Color.White;
			this.label951.Name = "label951";
			// 
			// labelRingDurata1
			// 
			resources.ApplyResources(this.labelRingDurata1, "labelRingDurata1");
			this.labelRingDurata1.ForeColor = System.Drawing.Color.White;
			this.labelRingDurata1.Name = "labelRingDurata1";
			// 
			// numericUpDownDurataAck
			// 
			this.numericUpDownDurataAck.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDurataAck, "numericUpDownDurataAck");
			this.numericUpDownDurataAck.Maximum = new decimal(new int[] {
            180,
            0,
            0,
            0});
			this.numericUpDownDurataAck.Name = "numericUpDownDurataAck";
			// 
			// labelRingDurata
			// 
			resources.ApplyResources(this.labelRingDurata, "labelRingDurata");
			this.labelRingDurata.ForeColor = System.Drawing.Color.White;
			this.labelRingDurata.Name = "labelRingDurata";
			// 
			// label764
			// 
			resources.ApplyResources(this.label764, "label764");
			this.label764.ForeColor = System.Drawing.Color.White;
			this.label764.Name = "label764";
			// 
			// comboBoxAckRing
			// 
			this.comboBoxAckRing.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxAckRing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxAckRing, "comboBoxAckRing");
			this.comboBoxAckRing.ForeColor = System.Drawing.Color.Black;
			this.comboBoxAckRing.FormattingEnabled = true;
		}
    }
}
