using System;
using System.Net;
using System.Net.Sockets;
using Microsoft.AspNetCore.Builder;
using Microsoft.Extensions.Configuration;
using MySqlConnector;

namespace Mobile.Tests
{
    /// <summary>
    /// The web service stand-in, run in-process on a free loopback port. Records the tests make
    /// carry Tag in their names and are deleted when the tests are done.
    /// </summary>
    public class ServiceFixture : IDisposable
    {
        public readonly string Url;
        public readonly string Tag = "T" + Guid.NewGuid().ToString("N").Substring(0, 8);
        private readonly WebApplication _app;

        public ServiceFixture()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            Url = "http://localhost:" + ((IPEndPoint)listener.LocalEndpoint).Port + "/";
            listener.Stop();
            _app = USGov.WebService.Service.Create(new[] { "--urls", Url });
            _app.StartAsync().Wait();
        }

        /// <summary>
        /// Runs a statement on the service's database, its values as @p0, @p1…; returns the id it
        /// inserted.
        /// </summary>
        public long Sql(string sql, params object[] values)
        {
            using var connection = new MySqlConnection(_app.Configuration.GetConnectionString("USGov"));
            using var command = new MySqlCommand(sql, connection);
            for (int i = 0; i < values.Length; i++)
            {
                command.Parameters.AddWithValue("@p" + i, values[i]);
            }
            connection.Open();
            command.ExecuteNonQuery();
            return command.LastInsertedId;
        }

        public void Dispose()
        {
            Sql("DELETE FROM President WHERE LastName LIKE CONCAT('%', @p0, '%')", Tag);
            Sql("DELETE FROM Party WHERE PartyName LIKE CONCAT('%', @p0, '%')", Tag);
            _app.StopAsync().Wait();
        }
    }
}
