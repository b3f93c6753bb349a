/*
 * Holds a party's id and name, plus a success flag and message describing an action's result.
 */
namespace USGov
{
    public class PartyModel
    {
        public long PartyId { get; set; }

        public string PartyName { get; set; }

        public bool ActionSuccessful { get; set; }

        public string ActionResultMessage { get; set; }
    }
}
