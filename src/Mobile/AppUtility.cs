/*
 * Joins the base address, a controller name and an action name into a request URL and exchanges
 * JSON with the service at that URL. LoadPartyList runs a GET through GetContentFromURL and turns
 * the body into party models. PostObjectToURL serializes an object, posts it and hands back the
 * raw response for the caller to check. Each call builds its own HttpClient and reads AppURL at
 * the time of the call.
 */
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Text;
using System.Threading.Tasks;

namespace USGov
{
    class AppUtility
    {
        public static string AppURL = "https://games-service.example/";

        //Get HTTP Content String from a URL
        public static async Task<string> GetContentFromURL(string ControllerValue, string ActionValue)
        {
            // For example, "Party" and "PartyListJson" give the base address followed by
            // Party/PartyListJson.
            string URL = AppURL + ControllerValue + "/" + ActionValue;
            var client = new HttpClient();
            // GetStringAsync throws on a non-success status, so callers get an exception rather
            // than a status code.
            return await client.GetStringAsync(URL);
        }


        //Post an Object to a URL 
        public static async Task<HttpResponseMessage> PostObjectToURL(string ControllerValue, string ActionValue, Object ContentObj)
        {
            string URL = AppURL + ControllerValue + "/" + ActionValue;

            var httpClient = new HttpClient() { BaseAddress = new Uri(URL) };
            httpClient.DefaultRequestHeaders.Accept.Clear();
            httpClient.DefaultRequestHeaders.Accept.Add(new System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"));
            // The JSON body is encoded as UTF-8, so every character in a string field is sent as
            // typed.
            var content = new StringContent(JsonConvert.SerializeObject(ContentObj), System.Text.Encoding.UTF8, "application/json");

            // A non-success status does not throw here; only failures in sending the request do.
            return await httpClient.PostAsync(URL, content);
        }

        public static async Task<List<PartyModel>> LoadPartyList()
        {
            string strContent = await GetContentFromURL("Party", "PartyListJson");
            // A malformed body makes this throw.
            List<PartyModel> PartyList = JsonConvert.DeserializeObject<List<PartyModel>>(strContent);
            return PartyList;
        }

    }
}
