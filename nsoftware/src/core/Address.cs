/*
 * Holds a postal address as eight text fields and converts it to and from a flat run of XML child
 * elements. Load clears the fields and then parses a fragment. BuildXml writes the fields back in
 * a fixed order, and its state tag and optional lines depend on the edition, the version and two
 * restriction flags. GetAggregateXml wraps that output in the element's own tag, and helpers check
 * for a US-style postal code and state code.
 */
using System;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
  internal class ibq41ar : QBElement
  {
    /// <summary>
    /// The state field holds whichever of State, Province or County was read, and label is set only
    /// by the constructors because Clear leaves it alone.
    /// </summary>
    private JString line1, line2, line3, line4, city, state, postalCode, country, label;
    private bool restrictLines = false;
    /// <summary>
    /// When true, BuildXml leaves out Country and throws if the country is not empty.
    /// </summary>
    private bool noCountry = false;

    public ibq41ar(object owner, object parent)
    {
      // Label is set here because Clear resets only the eight address fields.
      label = JString.Of("");
      Clear();
    }

    /// <summary>
    /// Load depends on this reset, so any element missing from new XML comes back empty instead of
    /// keeping its old value.
    /// </summary>
    private void Clear()
    {
      line1 = JString.Of("");
      line2 = JString.Of("");
      line3 = JString.Of("");
      line4 = JString.Of("");
      city = JString.Of("");
      state = JString.Of("");
      postalCode = JString.Of("");
      country = JString.Of("");
    }

    /// <summary>
    /// Every field, label included, starts as the same passed value, while the tag names, kind,
    /// length and flags go to the base element.
    /// </summary>
    internal ibq41ar(object owner, JString value, JString tagName, JString parentTag, int kind, int maxLength, int flags)
      : base(owner, tagName, parentTag, kind, maxLength, flags)
    {
      line1 = value;
      line2 = value;
      line3 = value;
      line4 = value;
      city = value;
      state = value;
      postalCode = value;
      country = value;
      label = value;
    }

    public void SetRestrictLines(bool value) { restrictLines = value; }

    public void SetNoCountry(bool value) { noCountry = value; }

    public void SetLine1(JString value)
    {
      line1 = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetLine1()
    {
      JString s;
      s = line1;
      return s;
    }

    public void SetLine2(JString value)
    {
      line2 = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetLine2()
    {
      JString s;
      s = line2;
      return s;
    }

    public void SetLine3(JString value)
    {
      line3 = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetLine3()
    {
      JString s;
      s = line3;
      return s;
    }

    public void SetLine4(JString value)
    {
      line4 = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetLine4()
    {
      JString s;
      s = line4;
      return s;
    }

    public void SetCity(JString value)
    {
      city = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetCity()
    {
      JString s;
      s = city;
      return s;
    }

    public void SetState(JString value)
    {
      state = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetState()
    {
      JString s;
      s = state;
      return s;
    }

    public void SetPostalCode(JString value)
    {
      postalCode = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetPostalCode()
    {
      JString s;
      s = postalCode;
      return s;
    }

    public void SetCountry(JString value)
    {
      country = value;
      XmlUtil.CheckValue(value);
    }

    public JString GetCountry()
    {
      JString s;
      s = country;
      return s;
    }

    /// <summary>
    /// Clearing first means a fragment with only a City element leaves every other field empty, and
    /// a parse failure can leave the fields cleared or partly filled.
    /// </summary>
    public void Load(JString xml)
    {
      JString s;
      s = xml;
      Clear();
      ParseXml(s);
    }

    /// <summary>
    /// Any exception from BuildXml, including the code-211 restriction errors, is swallowed here
    /// and becomes empty text, whereas GetAggregateXml lets them propagate.
    /// </summary>
    public JString GetXmlText()
    {
      try
      {
        return BuildXml();
      }
      catch (Exception)
      {
        return JString.Of("");
      }
    }

    /// <summary>
    /// SetInnerXml, SetValue and Assign all take the same path through Load.
    /// </summary>
    internal void SetInnerXml(JString xml) { Load(xml); }

    internal JString GetInnerXml()
    {
      JString s;
      s = GetXmlText();
      return s;
    }

    internal void SetValue(JString xml) { Load(xml); }

    internal JString GetValue()
    {
      JString s;
      s = GetXmlText();
      return s;
    }

    internal void Assign(JString xml) { Load(xml); }

    /// <summary>
    /// A new parser is built for each call, so no DOM state carries over between loads.
    /// </summary>
    private void ParseXml(JString xml)
    {
      XmlParser s;
      s = new XmlParser(null, null);
      try
      {
        s.Reset();
        s.SetBuildDom(true);
        // The caller passes sibling elements with no single root, so wrapping them in a Dummy
        // element lets them parse as one document.
        s.Input(JString.Concat(JString.Concat(JString.Of("<Dummy>"), xml), JString.Of("</Dummy>")));
        JString t;
        t = JString.Of("/Dummy");
        s.SetXPath(t);
        int u;
        int v;
        u = s.ChildCount();
        v = 0;
        while (v < u)
        {
          // Children are addressed by 1-based position, so with v = 0 the path becomes
          // "/Dummy/[1]", and the last child is "/Dummy/[u]".
          s.SetXPath(JString.Of(string.Concat(JString.Concat(t, JString.Of("/[")), v + 1, "]")));
          JString name;
          name = s.ElementName();
          // Unknown element names are skipped, and State, Province and County all write to state,
          // so if several appear the last one in document order wins.
          if (name.Matches("Addr1"))
            line1 = s.ElementText();
          else
          if (name.Matches("Addr2"))
            line2 = s.ElementText();
          else
          if (name.Matches("Addr3"))
            line3 = s.ElementText();
          else
          if (name.Matches("Addr4"))
            line4 = s.ElementText();
          else
          if (name.Matches("City"))
            city = s.ElementText();
          else
          if (name.Matches("State"))
            state = s.ElementText();
          else
          if (name.Matches("Province"))
            state = s.ElementText();
          else
          if (name.Matches("County"))
            state = s.ElementText();
          else
          if (name.Matches("PostalCode"))
            postalCode = s.ElementText();
          else
          if (name.Matches("Country"))
            country = s.ElementText();
          v++;
        }
      }
      catch (ComponentException ex)
      {
        // The parser's message is kept and prefixed, the code is 901, and the original fragment
        // without the Dummy wrapper travels with the exception.
        throw new ComponentException(901, JString.Concat(JString.Of("Error parsing XML in Address: "), ex.GetDescription()), xml);
      }
    }

    /// <summary>
    /// Returns true as soon as any of the eight address fields is non-empty, and label is not
    /// checked.
    /// </summary>
    internal bool HasValue()
    {
      bool s;
      if (!line1.Matches("")) {
        s = true;
      } else {
      if (!line2.Matches("")) {
        s = true;
      } else {
      if (!line3.Matches("")) {
        s = true;
      } else {
      if (!line4.Matches("")) {
        s = true;
      } else {
      if (!city.Matches("")) {
        s = true;
      } else {
      if (!state.Matches("")) {
        s = true;
      } else {
      if (!postalCode.Matches("")) {
        s = true;
      } else {
      if (!country.Matches("")) {
        s = true;
      } else {
        s = false;
      }
      }
      }
      }
      }
      }
      }
      }
      return s;
    }

    internal bool IsValidZip()
    {
      bool s;
      int t;
      t = 0;
      JString u;
      // Surrounding whitespace is trimmed before the length test, so " 12345 " passes as five
      // digits.
      u = postalCode.Trim();
      int v;
      v = u.Length();
      // Five or nine characters must all be digits, so "12345" and "123456789" pass but "1234A"
      // fails on its fifth character.
      if (v == 5 || v == 9) {
        t = 0;
        while (t < v) {
          if (u.CharAt(t) < '0' || u.CharAt(t) > '9') {
            s = false;
            return s;
          }
          t++;
        }
      } else {
      // Ten characters must have a hyphen at index 5 and digits everywhere else, so "12345-6789"
      // passes and "123456-789" fails at index 5. Any other length fails at once.
      if (v == 10) {
        t = 0;
        while (t < v) {
          if (t == 5) {
            if (u.CharAt(t) != '-') {
              s = false;
              return s;
            }
          } else {
          if (u.CharAt(t) < '0' || u.CharAt(t) > '9') {
            s = false;
            return s;
          }
          }
          t++;
        }
      } else {
        s = false;
        return s;
      }
      }
      s = true;
      return s;
    }

    internal bool IsUSState()
    {
      bool s;
      // The accepted codes include DC and PR alongside the state abbreviations, and the field is
      // compared as stored, without trimming.
      s = state.Matches("AK") || state.Matches("AL") || state.Matches("AR") || state.Matches("AZ") || state.Matches("CA") || state.Matches("CO") || state.Matches("CT") || state.Matches("DC") || state.Matches("DE") || state.Matches("FL") || state.Matches("GA") || state.Matches("HI") || state.Matches("IA") || state.Matches("ID") || state.Matches("IL") || state.Matches("IN") || state.Matches("KS") || state.Matches("KY") || state.Matches("LA") || state.Matches("MA") || state.Matches("MD") || state.Matches("ME") || state.Matches("MI") || state.Matches("MN") || state.Matches("MO") || state.Matches("MS") || state.Matches("MT") || state.Matches("NC") || state.Matches("ND") || state.Matches("NE") || state.Matches("NH") || state.Matches("NJ") || state.Matches("NM") || state.Matches("NV") || state.Matches("NY") || state.Matches("OH") || state.Matches("OK") || state.Matches("OR") || state.Matches("PA") || state.Matches("PR") || state.Matches("RI") || state.Matches("SC") || state.Matches("SD") || state.Matches("TN") || state.Matches("TX") || state.Matches("UT") || state.Matches("VA") || state.Matches("VT") || state.Matches("WA") || state.Matches("WI") || state.Matches("WV") || state.Matches("WY");
      return s;
    }

    internal bool IsValidUSAddress()
    {
      bool s;
      // For a foreign edition the US checks are skipped entirely and the address counts as valid.
      if (IsForeignEdition()) {
        s = true;
      } else {
        s = ((!line1.Matches("") || !line2.Matches("") || !line3.Matches("")) && (!city.Matches("") && IsUSState()) && IsValidZip());
      }
      return s;
    }

    internal JString BuildXml()
    {
      JString s;
      s = JString.Of("");
      s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<Addr1>"), XmlUtil.Escape(line1)), JString.Of("</Addr1>")));
      s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<Addr2>"), XmlUtil.Escape(line2)), JString.Of("</Addr2>")));
      if (!line3.Matches("") && restrictLines) {
        throw new ComponentException(211, JString.Of("Address line 3 is not allowed for this operation."));
      }
      if (!restrictLines) {
        s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<Addr3>"), XmlUtil.Escape(line3)), JString.Of("</Addr3>")));
      }
      bool t;
      t = false;
      // A missing version counts as new enough, so Addr4 is written by default.
      if (GetVersion() == null) {
        t = true;
      } else if (GetVersion().IsAtLeast(JString.Of("2.0"))) {
        t = true;
      }
      if (restrictLines) {
        t = false;
      }
      if (t) {
        s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<Addr4>"), XmlUtil.Escape(line4)), JString.Of("</Addr4>")));
      }
      s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<City>"), XmlUtil.Escape(city)), JString.Of("</City>")));
      JString u;
      u = JString.Of("State");
      // The same state field is written under the State, Province or County tag depending on the
      // edition, matching the three names ParseXml accepts, so the output can be loaded back.
      if (IsForeignEdition()) {
        if (IsUKEdition()) {
          u = JString.Of("County");
        } else {
          u = JString.Of("Province");
        }
      }
      // The tag name comes only from fixed literals, and only the field value is escaped.
      s = JString.Concat(s, JString.Concat(JString.Concat(JString.Concat(JString.Concat(JString.Concat(JString.Concat(JString.Of("<"), u), JString.Of(">")), XmlUtil.Escape(state)), JString.Of("</")), u), JString.Of(">")));
      s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<PostalCode>"), XmlUtil.Escape(postalCode)), JString.Of("</PostalCode>")));
      if (!country.Matches("") && noCountry) {
        throw new ComponentException(211, JString.Of("Address country is not allowed for this operation."));
      }
      if (!noCountry) {
        s = JString.Concat(s, JString.Concat(JString.Concat(JString.Of("<Country>"), XmlUtil.Escape(country)), JString.Of("</Country>")));
      }
      JString v;
      v = s;
      return v;
    }

    internal JString GetAggregateXml()
    {
      JString s;
      // BuildXml is called without a guard here, so its restriction errors reach the caller, and
      // TagName supplies the same name for the opening and closing tags.
      s = JString.Concat(JString.Concat(JString.Concat(JString.Concat(JString.Concat(JString.Concat(JString.Of("<"), TagName()), JString.Of(">")), BuildXml()), JString.Of("</")), TagName()), JString.Of(">"));
      return s;
    }

    public JString GetField(JString name)
    {
      JString s;
      s = JString.Of("");
      return s;
    }

    /// <summary>
    /// The base OnRefresh does nothing, so the call has an effect only where a subclass overrides
    /// it.
    /// </summary>
    public void Refresh()
    {
      OnRefresh(true);
    }

    protected virtual void OnRefresh(bool value)
    {
    }

    // The engines reach the element through the base members; they hand on to the methods above.
    internal override void cb(ibq41n xml) { SetInnerXml(xml); }
    internal override ibq41n az() { return GetInnerXml(); }
    internal override bool a9() { return HasValue(); }
    internal override ibq41n ca() { return GetAggregateXml(); }

    // The engines and the Address component call its members by these names.
    internal void b(ibq41n xml) { SetValue(xml); }
    internal void i(ibq41n xml) { Assign(xml); }
    internal ibq41n c() { return GetValue(); }
    internal ibq41n c(ibq41n name) { return GetField(name); }
    internal bool k() { return HasValue(); }
    internal void c(bool value) { SetRestrictLines(value); }
    internal void a(bool value) { SetNoCountry(value); }
    internal void g() { Refresh(); }
    internal ibq41n h() { return GetXmlText(); }
    internal void d(ibq41n xml) { Load(xml); }
    internal ibq41n n() { return GetLine1(); }
    internal void m(ibq41n value) { SetLine1(value); }
    internal ibq41n l() { return GetLine2(); }
    internal void g(ibq41n value) { SetLine2(value); }
    internal ibq41n m() { return GetLine3(); }
    internal void h(ibq41n value) { SetLine3(value); }
    internal ibq41n p() { return GetLine4(); }
    internal void f(ibq41n value) { SetLine4(value); }
    internal ibq41n o() { return GetCity(); }
    internal void j(ibq41n value) { SetCity(value); }
    internal ibq41n j() { return GetState(); }
    internal void e(ibq41n value) { SetState(value); }
    internal ibq41n f() { return GetPostalCode(); }
    internal void l(ibq41n value) { SetPostalCode(value); }
    internal ibq41n i() { return GetCountry(); }
    internal void k(ibq41n value) { SetCountry(value); }
  }
}
