/*
 * Maps each link kind of the enum below to a fixed portal address through one static lookup
 * method. Nothing is stored, so calls share no state and need no order.
 */
namespace MilaNor
{
   public static class MilaNor
   {
      public static string GetRENBEDORLink(RENBEDORLinkTyp typ)
      {
         switch (typ)
         {
            case RENBEDORLinkTyp.ServicebereichAbo:
               return "www.portal.example/shop/artikelliste.aspx?ID=6e473726-ba43-4d43-814e-b6722d6a01f3";
            case RENBEDORLinkTyp.Newsletter:
               return "www.portal.example/newsletter/newsletterliste.aspx";
            case RENBEDORLinkTyp.Shop:
               return "www.portal.example/shop/artikelgruppen.aspx";
            case RENBEDORLinkTyp.Veranstaltungen:
               return "www.portal.example/veranstaltungen/default.aspx";
            case RENBEDORLinkTyp.Publikationen:
               return "www.portal.example/cms/default.aspx?ID=1c62a98a-4df1-440d-966f-576616ac2a2f";
            case RENBEDORLinkTyp.RVE:
               return "www.portal.example/shop/produktliste.aspx?ID=795426a8-8c57-4f0f-aadd-91595a12c42b";
            case RENBEDORLinkTyp.RVS:
               return "www.portal.example/default.aspx?loc=rvs";
            case RENBEDORLinkTyp.Woerterbuch:
               return "www.portal.example/cms/default.aspx?ID=985a2491-05cc-4693-ada6-f52c85742d68";
            case RENBEDORLinkTyp.Leistungsbeschreibungen:
               return "www.portal.example/leistungsbeschreibungen/lbliste.aspx?ID=f2f70734-c757-4db2-bfad-c6d662fd244c";
            case RENBEDORLinkTyp.AuthentischeInterpretationen:
               return "www.portal.example/publikationen/interpretationen.aspx";
            case RENBEDORLinkTyp.Organisation:
               return "www.portal.example/cms/default.aspx?ID=58c1df7c-2347-4caa-80a4-a3b0c4a82fa3";
            case RENBEDORLinkTyp.Kontakt:
               return "www.portal.example/cms/default.aspx?ID=eb86c082-2082-4164-96d5-463b537c7fae";
            case RENBEDORLinkTyp.RENBEDORStart:
               return "www.portal.example/cms/startliste.aspx?ID=769032f9-c3df-4c7e-b6c6-d456f4388106&Art=1&ID2=8251caed-ff34-438c-8115-ee7ef4a14d4d";
            // Homepage, AGB, Info and Hilfe have no case of their own. Like any integer cast to
            // the enum outside its named values, they get the bare portal host.
            default:
               return "www.portal.example";
         }
      }
   }

   /// <summary>
   /// Members are numbered implicitly from zero in declaration order. Inserting one shifts the
   /// numeric value of every later member.
   /// </summary>
   public enum RENBEDORLinkTyp
   {
      ServicebereichAbo,
      Newsletter,
      Shop,
      Veranstaltungen,
      Publikationen,
      RVE,
      RVS,
      Woerterbuch,
      Leistungsbeschreibungen,
      AuthentischeInterpretationen,
      Organisation,
      Homepage,
      Kontakt,
      RENBEDORStart,

      /// <summary>
      /// None of the members from here on has a case in GetRENBEDORLink, so each resolves to the
      /// default host.
      /// </summary>
      AGB,
      Info,
      Hilfe
   }
}
