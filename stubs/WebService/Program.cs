// A stand-in for the phone app's web service, which is not in this repository. It serves the six
// actions the app calls (Party and President list, save and delete, as JSON) over the same MariaDB
// database as the desktop program.
using System;
using System.Collections.Generic;
using Microsoft.AspNetCore.Builder;
using Microsoft.Extensions.Configuration;
using Microsoft.Extensions.DependencyInjection;
using MySqlConnector;

namespace USGov.WebService
{
    public static class Service
    {
        /// <summary>
        /// Builds the service (not started). Settings: Urls and ConnectionStrings:USGov.
        /// </summary>
        public static WebApplication Create(string[] args)
        {
            var builder = WebApplication.CreateBuilder(args);
            // The app posts and reads the models' property names as they are.
            builder.Services.ConfigureHttpJsonOptions(o => o.SerializerOptions.PropertyNamingPolicy = null);
            var app = builder.Build();
            string connectionString = app.Configuration.GetConnectionString("USGov");

            // Runs one command with its parameters on a new connection and returns what use makes
            // of it.
            T Run<T>(string sql, Func<MySqlCommand, T> use, params MySqlParameter[] parameters)
            {
                using var connection = new MySqlConnection(connectionString);
                using var command = new MySqlCommand(sql, connection);
                command.Parameters.AddRange(parameters);
                connection.Open();
                return use(command);
            }

            app.MapGet("/Party/PartyListJson", () => Run("SELECT PartyId, PartyName FROM Party ORDER BY PartyName", c =>
            {
                var list = new List<PartyModel>();
                using var reader = c.ExecuteReader();
                while (reader.Read())
                {
                    list.Add(new PartyModel { PartyId = reader.GetInt64(0), PartyName = reader.GetString(1) });
                }
                return list;
            }));

            app.MapPost("/Party/SavePartyJson", (PartyModel p) =>
            {
                p.ActionResultMessage = Refusal(() =>
                {
                    var name = new MySqlParameter("@PartyName", p.PartyName);
                    var id = new MySqlParameter("@PartyId", p.PartyId);
                    if (p.PartyId == 0)
                    {
                        p.PartyId = Run("INSERT INTO Party (PartyName) VALUES (@PartyName)", Insert, name);
                    }
                    else
                    {
                        Run("UPDATE Party SET PartyName = @PartyName WHERE PartyId = @PartyId", c => c.ExecuteNonQuery(), name, id);
                    }
                });
                p.ActionSuccessful = p.ActionResultMessage == "";
                return p;
            });

            app.MapPost("/Party/DeletePartyJson", (PartyModel p) =>
            {
                p.ActionResultMessage = Refusal(() => Run("DELETE FROM Party WHERE PartyId = @PartyId", c => c.ExecuteNonQuery(), new MySqlParameter("@PartyId", p.PartyId)));
                p.ActionSuccessful = p.ActionResultMessage == "";
                return p;
            });

            app.MapGet("/President/PresidentListJson", () => Run("SELECT PresidentId, PartyId, Number, FirstName, LastName, YearBorn, YearDied, TermStart, TermEnd FROM President ORDER BY Number", c =>
            {
                var list = new List<PresidentModel>();
                using var reader = c.ExecuteReader();
                while (reader.Read())
                {
                    list.Add(new PresidentModel
                    {
                        PresidentId = reader.GetInt64(0),
                        PartyId = reader.GetInt64(1),
                        Number = reader.GetInt32(2),
                        FirstName = reader.GetString(3),
                        LastName = reader.GetString(4),
                        YearBorn = reader.GetInt32(5),
                        YearDied = reader.GetInt32(6),
                        TermStart = reader.GetInt32(7),
                        TermEnd = reader.GetInt32(8),
                        FullName = reader.GetString(3) + " " + reader.GetString(4)
                    });
                }
                return list;
            }));

            app.MapPost("/President/SavePresidentJson", (PresidentModel p) =>
            {
                p.ActionResultMessage = Refusal(() =>
                {
                    var parameters = new[]
                    {
                        new MySqlParameter("@PresidentId", p.PresidentId),
                        new MySqlParameter("@PartyId", p.PartyId),
                        new MySqlParameter("@Number", p.Number),
                        new MySqlParameter("@FirstName", p.FirstName),
                        new MySqlParameter("@LastName", p.LastName),
                        new MySqlParameter("@YearBorn", p.YearBorn),
                        new MySqlParameter("@YearDied", p.YearDied),
                        new MySqlParameter("@TermStart", p.TermStart),
                        new MySqlParameter("@TermEnd", p.TermEnd)
                    };
                    if (p.PresidentId == 0)
                    {
                        p.PresidentId = Run("INSERT INTO President (PartyId, Number, FirstName, LastName, YearBorn, YearDied, TermStart, TermEnd) VALUES (@PartyId, @Number, @FirstName, @LastName, @YearBorn, @YearDied, @TermStart, @TermEnd)", Insert, parameters);
                    }
                    else
                    {
                        Run("UPDATE President SET PartyId = @PartyId, Number = @Number, FirstName = @FirstName, LastName = @LastName, YearBorn = @YearBorn, YearDied = @YearDied, TermStart = @TermStart, TermEnd = @TermEnd WHERE PresidentId = @PresidentId", c => c.ExecuteNonQuery(), parameters);
                    }
                });
                p.ActionSuccessful = p.ActionResultMessage == "";
                return p;
            });

            app.MapPost("/President/DeletePresidentJson", (PresidentModel p) =>
            {
                p.ActionResultMessage = Refusal(() => Run("DELETE FROM President WHERE PresidentId = @PresidentId", c => c.ExecuteNonQuery(), new MySqlParameter("@PresidentId", p.PresidentId)));
                p.ActionSuccessful = p.ActionResultMessage == "";
                return p;
            });

            return app;
        }

        private static long Insert(MySqlCommand command)
        {
            command.ExecuteNonQuery();
            return command.LastInsertedId;
        }

        // Runs a save or delete; returns "" or, when the database refuses it, the database's message.
        private static string Refusal(Action change)
        {
            try
            {
                change();
                return "";
            }
            catch (MySqlException ex)
            {
                return ex.Message;
            }
        }
    }

    public static class Program
    {
        public static void Main(string[] args)
        {
            Service.Create(args).Run();
        }
    }
}
