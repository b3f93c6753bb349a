/*
 * Holds one president record as plain settable properties, which the president list fills from
 * JSON and passes to the edit page.
 */
namespace USGov
{
    public class PresidentModel
    {
        public long PresidentId { get; set; }
        public long PartyId { get; set; }
        public int Number { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public int YearBorn { get; set; }
        public int YearDied { get; set; }
        public int TermStart { get; set; }
        public int TermEnd { get; set; }
        /// <summary>
        /// FullName is stored on its own; nothing here builds it from FirstName and LastName.
        /// </summary>
        public string FullName { get; set; }
        public bool ActionSuccessful { get; set; }
        public string ActionResultMessage { get; set; }
    }
}
